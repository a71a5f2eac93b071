' Builds, at run time, the read-only DevExpress grid that lists international-transfer
' beneficiaries and docks it in the main form's panel kpFrame2_82. CreerGrilleVIRINT_BENEFICIAIRES
' creates the grid control, its GridView, an image combo editor and eight columns, stores each in
' a module-level field, wires them together and adds the grid to the panel. Every property is set
' between BeginInit/EndInit and SuspendLayout/ResumeLayout, so the grid lays itself out once,
' fully configured. gfrmMainForm must already exist, because the routine reads its panel, its
' context menu cmsGCFrame2 and its image list icGrilles. Each call builds new instances and adds
' another grid to the panel.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Module DataGrid1

    '============================================================================================
    '====> IMPORT DES VIREMENTS INTERNATIONNAUX
    '============================================================================================
    '==> Tableau des virements
    Friend WithEvents gcFrame2VirIntBeneficiaires As DevExpress.XtraGrid.GridControl

    '==> Tableau des ordre des virements en attente
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TYPE As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_DATE_QUALIF As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_NBDECIMALE As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_TYPE As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_IBAN_FORMAT As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_MODE_REG_TEXT As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_FRAIS_TEXT As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_REPERE As GridColumn
    Friend WithEvents colVirIntEnAttenteFrame2GrilleVIR_QUALIFIANT_MONTANT_ORDRE As GridColumn

    ''' <summary>
    ''' Builds the whole beneficiaries grid in a fixed order: create objects, begin initialisation,
    ''' configure grid, view, columns and editor, add the grid to the panel, then end initialisation
    ''' and resume layout. Other code reaches the grid only through the module fields assigned here,
    ''' so it should run before any code that reads those fields.
    ''' </summary>
    Public Sub CreerGrilleVIRINT_BENEFICIAIRES()
        '==> Liste des bénéficiaires
        gcFrame2VirIntBeneficiaires = New DevExpress.XtraGrid.GridControl
        ' The view and columns are assigned to module fields, so any WithEvents Handles clauses on
        ' those fields attach to these new instances as they are assigned.
        gvFrame2VirIntBeneficiaires = New DevExpress.XtraGrid.Views.Grid.GridView
        colVirIntBeneficiairesFrame2GrilleID_BENEF = New GridColumn
        colVirIntBeneficiairesFrame2GrilleIMAGE = New GridColumn
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE = New RepositoryItemImageComboBox
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE = New GridColumn
        colVirIntBeneficiairesFrame2GrilleBENEF_RS = New GridColumn
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS = New GridColumn
        colVirIntBeneficiairesFrame2GrilleBQE_NOM = New GridColumn
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE = New GridColumn
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN = New GridColumn

        ' BeginInit makes the grid, view and editor hold back processing of property changes until
        ' the matching EndInit calls below, so half-configured columns are never drawn or
        ' validated.
        CType(gcFrame2VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame2VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RIICBVirIntBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the host panel's layout stops it from recomputing child positions while the
        ' docked grid is being set up; ResumeLayout at the end applies it once.
        gfrmMainForm.kpFrame2_82.SuspendLayout()
        '
        'gcFrame2VirIntBeneficiaires
        '
        gcFrame2VirIntBeneficiaires.ContextMenuStrip = gfrmMainForm.cmsGCFrame2
        ' With Dock set to Fill, the panel's client area decides the final bounds, so the Location
        ' and Size set here only serve as initial values.
        gcFrame2VirIntBeneficiaires.Dock = System.Windows.Forms.DockStyle.Fill
        gcFrame2VirIntBeneficiaires.Location = New System.Drawing.Point(0, 0)
        ' MainView, the ViewCollection entry and the view's GridControl property must all refer to
        ' the same objects; without the pairing the grid would not display this view.
        gcFrame2VirIntBeneficiaires.MainView = gvFrame2VirIntBeneficiaires
        gcFrame2VirIntBeneficiaires.Margin = New System.Windows.Forms.Padding(0)
        gcFrame2VirIntBeneficiaires.Name = "gcFrame2VirIntBeneficiaires"
        ' The image combo editor is registered in the grid's repository so the IMAGE column can
        ' use it as its ColumnEdit and the grid owns its lifetime.
        gcFrame2VirIntBeneficiaires.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RIICBVirIntBeneficiairesFrame2Grille_IMAGE})
        gcFrame2VirIntBeneficiaires.Size = New System.Drawing.Size(1032, 386)
        gcFrame2VirIntBeneficiaires.TabIndex = 5
        gcFrame2VirIntBeneficiaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame2VirIntBeneficiaires})
        '
        'gvFrame2VirIntBeneficiaires
        '
        gcFrame2VirIntBeneficiaires.AllowDrop = True
        gvFrame2VirIntBeneficiaires.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order in Columns does not decide the display order; VisibleIndex does: IMAGE 0,
        ' BENEF_CODE 1, BENEF_RS 2, BENEF_CODEPAYS 3, BQE_NOM 4, DOB_AGENCE 5, DOB_IBAN 6.
        ' ID_BENEF is never set Visible, so it stays hidden.
        gvFrame2VirIntBeneficiaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colVirIntBeneficiairesFrame2GrilleID_BENEF, colVirIntBeneficiairesFrame2GrilleIMAGE, colVirIntBeneficiairesFrame2GrilleBENEF_CODE, colVirIntBeneficiairesFrame2GrilleBENEF_RS, colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS, colVirIntBeneficiairesFrame2GrilleBQE_NOM, colVirIntBeneficiairesFrame2GrilleDOB_AGENCE, colVirIntBeneficiairesFrame2GrilleDOB_IBAN})
        gvFrame2VirIntBeneficiaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame2VirIntBeneficiaires.GridControl = gcFrame2VirIntBeneficiaires
        ' The view's image list supplies column header icons; the IMAGE column's ImageIndex 3
        ' refers to an entry in this list.
        gvFrame2VirIntBeneficiaires.Images = gfrmMainForm.icGrilles
        gvFrame2VirIntBeneficiaires.Name = "gvFrame2VirIntBeneficiaires"
        gvFrame2VirIntBeneficiaires.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame2VirIntBeneficiaires.OptionsBehavior.AllowIncrementalSearch = True
        ' Editable False makes the whole view read-only, on top of each column's own AllowEdit
        ' False; rows can be selected but not changed in place.
        gvFrame2VirIntBeneficiaires.OptionsBehavior.Editable = False
        ' The layout version is stored with any saved layout of this view, so changing it lets
        ' layout-restoring code tell older saved layouts apart.
        gvFrame2VirIntBeneficiaires.OptionsLayout.LayoutVersion = "1"
        gvFrame2VirIntBeneficiaires.OptionsSelection.EnableAppearanceFocusedCell = False
        ' With MultiSelect on, several beneficiaries can be selected at once; code acting on the
        ' selection has to read every selected row, not only the focused one.
        gvFrame2VirIntBeneficiaires.OptionsSelection.MultiSelect = True
        gvFrame2VirIntBeneficiaires.OptionsView.ShowGroupPanel = False
        gvFrame2VirIntBeneficiaires.OptionsView.ShowIndicator = False
        ' Disabling filter customisation removes the column filter UI, so the user sees every row
        ' the data source supplies.
        gvFrame2VirIntBeneficiaires.OptionsCustomization.AllowFilter = False
        gvFrame2VirIntBeneficiaires.PaintStyleName = "Skin"
        ' Rows are sorted ascending by BENEF_CODE by default; codes "B20" and "A10" are therefore
        ' shown as A10 then B20, compared as strings because the column's type is String.
        gvFrame2VirIntBeneficiaires.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colVirIntBeneficiairesFrame2GrilleBENEF_CODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        gvFrame2VirIntBeneficiaires.ViewCaption = "Portefeuille"
        '
        'colVirIntBeneficiairesFrame2GrilleID_BENEF
        '
        colVirIntBeneficiairesFrame2GrilleID_BENEF.Caption = "ID_BENEF"
        ' ID_BENEF is a hidden key column: it cannot be focused, moved, sized, grouped or
        ' searched, and is absent from the customisation form, so the user cannot bring it back;
        ' code can still read it by field name.
        colVirIntBeneficiairesFrame2GrilleID_BENEF.FieldName = "ID_BENEF"
        colVirIntBeneficiairesFrame2GrilleID_BENEF.Name = "colVirIntBeneficiairesFrame2GrilleID_BENEF"
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowFocus = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowIncrementalSearch = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowMove = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.AllowSize = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.FixedWidth = True
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ReadOnly = True
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowCaption = False
        colVirIntBeneficiairesFrame2GrilleID_BENEF.OptionsColumn.ShowInCustomizationForm = False
        ' Setting UnboundType makes the view treat this column as unbound, typed as Integer,
        ' rather than as a plain bound field; the same applies to the String columns below.
        colVirIntBeneficiairesFrame2GrilleID_BENEF.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'colVirIntBeneficiairesFrame2GrilleIMAGE
        '
        colVirIntBeneficiairesFrame2GrilleIMAGE.ColumnEdit = RIICBVirIntBeneficiairesFrame2Grille_IMAGE
        colVirIntBeneficiairesFrame2GrilleIMAGE.FieldName = "IMAGE"
        colVirIntBeneficiairesFrame2GrilleIMAGE.ImageAlignment = System.Drawing.StringAlignment.Center
        ' The header has no caption, so this icon (index 3 of icGrilles) is what identifies the
        ' column.
        colVirIntBeneficiairesFrame2GrilleIMAGE.ImageIndex = 3
        ' MinWidth and Width are both 50 and resizing is disabled, so the icon column stays
        ' exactly 50 pixels wide.
        colVirIntBeneficiairesFrame2GrilleIMAGE.MinWidth = 50
        colVirIntBeneficiairesFrame2GrilleIMAGE.Name = "colVirIntBeneficiairesFrame2GrilleIMAGE"
        colVirIntBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleIMAGE.OptionsColumn.AllowSize = False
        colVirIntBeneficiairesFrame2GrilleIMAGE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleIMAGE.Visible = True
        colVirIntBeneficiairesFrame2GrilleIMAGE.VisibleIndex = 0
        colVirIntBeneficiairesFrame2GrilleIMAGE.Width = 50
        '
        'RIICBVirIntBeneficiairesFrame2Grille_IMAGE
        '
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.AutoHeight = False
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ' Without this, double-clicking a cell would cycle to the next item and change the
        ' displayed value.
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.CycleOnDblClick = False
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        ' Value "0" maps to image 14 and "1" to image 13 of icGrilles, both with empty text; a row
        ' whose IMAGE is "1" shows image 13.
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "0", 14), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", "1", 13)})
        ' Large and small image lists are the same icGrilles, so indices 13 and 14 refer to the
        ' same entries in either size mode.
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.LargeImages = gfrmMainForm.icGrilles
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.Name = "RIICBVirIntBeneficiairesFrame2Grille_IMAGE"
        ' ReadOnly together with ShowDropDown Never keeps the combo from ever opening; it serves
        ' only to turn a value into an icon.
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.ReadOnly = True
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.ShowPopupShadow = False
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.SmallImages = gfrmMainForm.icGrilles
        RIICBVirIntBeneficiairesFrame2Grille_IMAGE.UseCtrlScroll = False
        '
        'colVirIntBeneficiairesFrame2GrilleBENEF_CODE
        '
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.Options.UseTextOptions = True
        ' UseTextOptions must be True for the HAlignment below to take effect; the code is
        ' left-aligned.
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.Caption = "Code bénéficiaire"
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.FieldName = "BENEF_CODE"
        ' MinWidth keeps the code column at least 110 pixels if the user narrows it; 167 is the
        ' starting width.
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.MinWidth = 110
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.Name = "colVirIntBeneficiairesFrame2GrilleBENEF_CODE"
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.Visible = True
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.VisibleIndex = 1
        colVirIntBeneficiairesFrame2GrilleBENEF_CODE.Width = 167
        '
        'colVirIntBeneficiairesFrame2GrilleBENEF_RS
        '
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.Caption = "Nom ou raison sociale"
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.FieldName = "BENEF_RS"
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.MinWidth = 130
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.Name = "colVirIntBeneficiairesFrame2GrilleBENEF_RS"
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.Visible = True
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.VisibleIndex = 2
        colVirIntBeneficiairesFrame2GrilleBENEF_RS.Width = 186
        '
        'colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS
        '
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.Caption = "Code pays"
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.FieldName = "BENEF_CODEPAYS"
        ' MinWidth equals Width at 80, so the country-code column can grow but never shrink below
        ' its starting width.
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.MinWidth = 80
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.Name = "colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS"
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        ' Grouping and merging are disabled here, as for the bank, account label and IBAN columns,
        ' so equal values in adjacent rows are never combined into one cell or group.
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.OptionsColumn.ReadOnly = True
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.Visible = True
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.VisibleIndex = 3
        colVirIntBeneficiairesFrame2GrilleBENEF_CODEPAYS.Width = 80
        '
        'colVirIntBeneficiairesFrame2GrilleBQE_NOM
        '
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.Caption = "Banque"
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.FieldName = "BQE_NOM"
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.MinWidth = 65
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.Name = "colVirIntBeneficiairesFrame2GrilleBQE_NOM"
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.OptionsColumn.ReadOnly = True
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.Visible = True
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.VisibleIndex = 4
        colVirIntBeneficiairesFrame2GrilleBQE_NOM.Width = 144
        '
        'colVirIntBeneficiairesFrame2GrilleDOB_AGENCE
        '
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.Caption = "Libellé compte bancaire"
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.FieldName = "DOB_AGENCE"
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.MinWidth = 140
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.Name = "colVirIntBeneficiairesFrame2GrilleDOB_AGENCE"
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ReadOnly = True
        ' Hidden from the customisation form, so if this column is removed from the view the user
        ' has no column chooser entry to restore it; DOB_IBAN is set the same way.
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.OptionsColumn.ShowInCustomizationForm = False
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.Visible = True
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.VisibleIndex = 5
        colVirIntBeneficiairesFrame2GrilleDOB_AGENCE.Width = 207
        '
        'colVirIntBeneficiairesFrame2GrilleDOB_IBAN
        '
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.Caption = "IBAN"
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.FieldName = "DOB_IBAN"
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.MinWidth = 50
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.Name = "colVirIntBeneficiairesFrame2GrilleDOB_IBAN"
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowEdit = False
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ReadOnly = True
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.OptionsColumn.ShowInCustomizationForm = False
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.UnboundType = DevExpress.Data.UnboundColumnType.String
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.Visible = True
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.VisibleIndex = 6
        ' IBAN is the last visible column at index 6; its width of 219 completes the column widths
        ' set above.
        colVirIntBeneficiairesFrame2GrilleDOB_IBAN.Width = 219

        ' The grid is added to the panel after configuration but before EndInit, so it joins the
        ' panel's controls already bound to its view and columns.
        gfrmMainForm.kpFrame2_82.Controls.Add(gcFrame2VirIntBeneficiaires)

        ' EndInit runs in the same order as BeginInit (grid, view, editor), applying all deferred
        ' property changes.
        CType(gcFrame2VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame2VirIntBeneficiaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RIICBVirIntBeneficiairesFrame2Grille_IMAGE, System.ComponentModel.ISupportInitialize).EndInit()

        ' ResumeLayout(True) performs the pending layout at once, so the Fill docking sizes the
        ' grid to the panel immediately.
        gfrmMainForm.kpFrame2_82.ResumeLayout(True)

    End Sub

End Module
