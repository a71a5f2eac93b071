' Builds the bank statement extract view at runtime and docks it into gfrmMainForm.kpFrame3_52. A
' borderless top panel holds the previous-balance labels, a bottom panel holds the new-balance
' labels, and a read-only multi-select grid fills the space between them. The grid has nine
' columns, and rows whose ECR_05 value is True are drawn in italics. The controls are stored in
' variables declared outside this procedure, so the rest of the module reaches them by those names
' once this has run. Every BeginInit/SuspendLayout near the top is matched by an
' EndInit/ResumeLayout at the end, so the layout is computed only once after everything is
' configured.
Option Explicit On
Imports System.Collections.Generic
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Skins
Imports System.Data.SqlClient
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel


Imports System.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Module Details
    Public Sub CreerDetailREL_RELEVE()
        ' Local row-format rule. Once added to the view's FormatConditions it stays alive through
        ' the view, so it needs no module-level variable.
        Dim ECR_05HighLight As New DevExpress.XtraGrid.StyleFormatCondition

        ' A new instance is assigned on each call, so any earlier panel referenced by this
        ' variable is simply replaced.
        pcFrame3ReleveExtraitsHaut = New PanelControl


        lblFrame3ReleveExtraitsMontantAncienSolde = New LabelControl
        lblFrame3ReleveExtraitsDateAncienSolde = New LabelControl


        pcFrame3ReleveExtraitsBas = New PanelControl

        lblFrame3ReleveExtraitsMontantNouveauSolde = New LabelControl
        lblFrame3ReleveExtraitsDateNouveauSolde = New LabelControl


        ' The grid control and its view are created separately and linked in both directions
        ' further down, through MainView/ViewCollection and the view's GridControl property.
        gcFrame3ReleveExtraits = New GridControl

        gvFrame3ReleveExtraits = New GridView

        colReleveExtraitsFrame3GrilleECR_DATEOPE = New GridColumn
        colReleveExtraitsFrame3GrilleLIBREF = New GridColumn
        colReleveExtraitsFrame3GrilleECR_NUMPIECE = New GridColumn
        colReleveExtraitsFrame3GrilleECR_DATEVAL = New GridColumn

        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT = New GridColumn
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT = New GridColumn
        colReleveExtraitsFrame3GrilleECR_05 = New GridColumn
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE = New GridColumn


        ' The last three columns are configured below as hidden carriers, with no Visible or
        ' VisibleIndex set. ECR_05 still drives the italic row rule.
        colReleveExtraitsFrame3GrilleECR_NUM_04 = New GridColumn


        'gcFrame3ReleveExtraits'
        '- Initialisation
        '==================
        CType(pcFrame3ReleveExtraitsHaut, ISupportInitialize).BeginInit()
        ' Suspending the two panels, the grid and the view before any property is set stops each
        ' assignment from triggering its own relayout or repaint.
        pcFrame3ReleveExtraitsHaut.SuspendLayout()
        CType(pcFrame3ReleveExtraitsBas, ISupportInitialize).BeginInit()
        pcFrame3ReleveExtraitsBas.SuspendLayout()
        gcFrame3ReleveExtraits.BeginInit()
        gvFrame3ReleveExtraits.BeginInit()

        ' The host container is suspended too, because three docked children are added to it at
        ' the end. They are laid out together on the ResumeLayout(True) at the bottom.
        gfrmMainForm.kpFrame3_52.SuspendLayout()


        '###################################### TOP ###################################
        pcFrame3ReleveExtraitsHaut.BorderStyle = BorderStyles.NoBorder

        ' Both labels must be children of the panel so their Left/Right docking is measured inside
        ' its 5-pixel padding.
        pcFrame3ReleveExtraitsHaut.Controls.Add(lblFrame3ReleveExtraitsMontantAncienSolde)
        pcFrame3ReleveExtraitsHaut.Controls.Add(lblFrame3ReleveExtraitsDateAncienSolde)
        pcFrame3ReleveExtraitsHaut.Dock = DockStyle.Top
        pcFrame3ReleveExtraitsHaut.Location = New System.Drawing.Point(0, 0)
        pcFrame3ReleveExtraitsHaut.Name = "pcFrame3ReleveExtraitsHaut"
        pcFrame3ReleveExtraitsHaut.Padding = New System.Windows.Forms.Padding(5)
        ' The 1031 width is a design-time value. Top docking stretches the panel to the
        ' container's width, and only the 24-pixel height really applies.
        pcFrame3ReleveExtraitsHaut.Size = New System.Drawing.Size(1031, 24)
        pcFrame3ReleveExtraitsHaut.TabIndex = 0

        lblFrame3ReleveExtraitsMontantAncienSolde.Dock = DockStyle.Right
        ' Right docking overrides this location. The value matches the docked result: 1031 panel
        ' width − 5 padding − 18 label width = 1008.
        lblFrame3ReleveExtraitsMontantAncienSolde.Location = New System.Drawing.Point(1008, 5)
        lblFrame3ReleveExtraitsMontantAncienSolde.Name = "lblFrame3ReleveExtraitsMontantAncienSolde"
        lblFrame3ReleveExtraitsMontantAncienSolde.Size = New System.Drawing.Size(18, 13)
        lblFrame3ReleveExtraitsMontantAncienSolde.TabIndex = 1
        ' Placeholder amount shown until the label text is replaced. Nothing in this procedure
        ' updates it.
        lblFrame3ReleveExtraitsMontantAncienSolde.Text = "N.C"

        lblFrame3ReleveExtraitsDateAncienSolde.Dock = DockStyle.Left
        lblFrame3ReleveExtraitsDateAncienSolde.Location = New System.Drawing.Point(5, 5)
        lblFrame3ReleveExtraitsDateAncienSolde.Name = "lblFrame3ReleveExtraitsDateAncienSolde"
        lblFrame3ReleveExtraitsDateAncienSolde.Size = New System.Drawing.Size(26, 13)
        lblFrame3ReleveExtraitsDateAncienSolde.TabIndex = 0
        lblFrame3ReleveExtraitsDateAncienSolde.Text = "Solde"


        '################################### BAS ######################################

        pcFrame3ReleveExtraitsBas.BorderStyle = BorderStyles.NoBorder

        pcFrame3ReleveExtraitsBas.Controls.Add(lblFrame3ReleveExtraitsMontantNouveauSolde)
        pcFrame3ReleveExtraitsBas.Controls.Add(lblFrame3ReleveExtraitsDateNouveauSolde)
        pcFrame3ReleveExtraitsBas.Dock = DockStyle.Bottom
        ' Y = 289 is the 24-pixel top panel plus the 265-pixel grid, giving a 313-pixel frame.
        ' Bottom docking recomputes this at runtime.
        pcFrame3ReleveExtraitsBas.Location = New System.Drawing.Point(0, 289)
        pcFrame3ReleveExtraitsBas.Name = "pcFrame3ReleveExtraitsBas"
        pcFrame3ReleveExtraitsBas.Padding = New System.Windows.Forms.Padding(5)
        pcFrame3ReleveExtraitsBas.Size = New System.Drawing.Size(1031, 24)
        pcFrame3ReleveExtraitsBas.TabIndex = 1

        lblFrame3ReleveExtraitsMontantNouveauSolde.Dock = DockStyle.Right
        lblFrame3ReleveExtraitsMontantNouveauSolde.Location = New System.Drawing.Point(1008, 5)
        lblFrame3ReleveExtraitsMontantNouveauSolde.Name = "lblFrame3ReleveExtraitsMontantNouveauSolde"
        lblFrame3ReleveExtraitsMontantNouveauSolde.Size = New System.Drawing.Size(18, 13)
        lblFrame3ReleveExtraitsMontantNouveauSolde.TabIndex = 1
        ' Same right-aligned placeholder scheme as the old-balance amount in the top panel,
        ' mirrored in the bottom panel.
        lblFrame3ReleveExtraitsMontantNouveauSolde.Text = "N.C"

        lblFrame3ReleveExtraitsDateNouveauSolde.Dock = DockStyle.Left
        lblFrame3ReleveExtraitsDateNouveauSolde.Location = New System.Drawing.Point(5, 5)
        lblFrame3ReleveExtraitsDateNouveauSolde.Name = "lblFrame3ReleveExtraitsDateNouveauSolde"
        lblFrame3ReleveExtraitsDateNouveauSolde.Size = New System.Drawing.Size(26, 13)
        lblFrame3ReleveExtraitsDateNouveauSolde.TabIndex = 0
        lblFrame3ReleveExtraitsDateNouveauSolde.Text = "Solde"

        '################################### GRID CONTROL ######################################

        gcFrame3ReleveExtraits.Dock = DockStyle.Fill
        ' Fill docking decides the real bounds. The grid gets whatever height remains between the
        ' two 24-pixel panels, so the 265 height and Y = 24 only reflect the design size.
        gcFrame3ReleveExtraits.Location = New System.Drawing.Point(0, 24)
        gcFrame3ReleveExtraits.MainView = gvFrame3ReleveExtraits
        gcFrame3ReleveExtraits.Margin = New Padding(0)
        gcFrame3ReleveExtraits.Name = "gcFrame3ReleveExtraits"
        gcFrame3ReleveExtraits.Size = New System.Drawing.Size(1031, 265)
        gcFrame3ReleveExtraits.TabIndex = 12

        ' Registering the view in ViewCollection as well as setting MainView lets the grid own and
        ' serialize the view with its layout.
        gcFrame3ReleveExtraits.ViewCollection.AddRange(New Views.Base.BaseView() {gvFrame3ReleveExtraits})

        '- GRID VIEW
        '==========
        gvFrame3ReleveExtraits.BorderStyle = BorderStyles.NoBorder
        ' The order in this array is only the collection order. Display order comes from each
        ' column's VisibleIndex, and columns without one are not shown.
        gvFrame3ReleveExtraits.Columns.AddRange(New GridColumn() {colReleveExtraitsFrame3GrilleECR_DATEOPE, colReleveExtraitsFrame3GrilleLIBREF, colReleveExtraitsFrame3GrilleECR_NUMPIECE, colReleveExtraitsFrame3GrilleECR_DATEVAL, colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT, colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT, colReleveExtraitsFrame3GrilleECR_05, colReleveExtraitsFrame3GrilleECR_COMMENTAIRE, colReleveExtraitsFrame3GrilleECR_NUM_04})

        '-Format Highlight'
        '===================
        gvFrame3ReleveExtraits.FocusRectStyle = Views.Grid.DrawFocusRectStyle.RowFocus

        ' A full Font object is given rather than only an italic flag. Size 8.25 points in Tahoma
        ' is the classic WinForms default, so only the style changes visually.
        ECR_05HighLight.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ECR_05HighLight.Appearance.Options.UseFont = True
        ' ApplyToRow spreads the appearance across every cell of a matching row, not just the
        ' ECR_05 cell. Without UseFont above, the font would be ignored.
        ECR_05HighLight.ApplyToRow = True
        ECR_05HighLight.Column = colReleveExtraitsFrame3GrilleECR_05
        ECR_05HighLight.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        ' Equal with Value1 = True matches only rows whose ECR_05 value equals True. False or null
        ' values leave the row in the normal font.
        ECR_05HighLight.Value1 = True

        ' The rule takes effect once added to the view's FormatConditions. Creating the
        ' StyleFormatCondition alone has no visual effect.
        gvFrame3ReleveExtraits.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {ECR_05HighLight})

        gvFrame3ReleveExtraits.GridControl = gcFrame3ReleveExtraits
        gvFrame3ReleveExtraits.Name = "gvFrame3ReleveExtraits"
        ' Text for the new-item row. That row is only displayed if the view's NewItemRowPosition
        ' is changed from its default, which this code does not do.
        gvFrame3ReleveExtraits.NewItemRowText = "Aucun élément n'est sélectionné"
        ' Incremental search lets typing jump to a matching row even though editing is off. The
        ' three hidden columns opt out of it individually below.
        gvFrame3ReleveExtraits.OptionsBehavior.AllowIncrementalSearch = True
        gvFrame3ReleveExtraits.OptionsBehavior.Editable = False
        ' DevExpress compares this version string when restoring a saved layout. Raising it makes
        ' older saved layouts go through the view's layout-upgrade handling.
        gvFrame3ReleveExtraits.OptionsLayout.LayoutVersion = "1"
        ' Sorting and filtering are blocked for the user at the view level, so rows keep the order
        ' the data source supplies.
        gvFrame3ReleveExtraits.OptionsCustomization.AllowSort = False
        gvFrame3ReleveExtraits.OptionsSelection.EnableAppearanceFocusedCell = False
        ' Multi-select lets several rows be selected at once. Combined with row focus and no
        ' focused-cell appearance, the whole row reads as the unit of selection.
        gvFrame3ReleveExtraits.OptionsSelection.MultiSelect = True
        gvFrame3ReleveExtraits.OptionsView.ShowGroupPanel = False
        gvFrame3ReleveExtraits.OptionsView.ShowIndicator = False
        gvFrame3ReleveExtraits.OptionsCustomization.AllowFilter = False

        gvFrame3ReleveExtraits.PaintStyleName = "Skin"
        gvFrame3ReleveExtraits.ViewCaption = "Portefeuille"


        '- CHAMPS
        '========

        'ECR_DATEOPE
        colReleveExtraitsFrame3GrilleECR_DATEOPE.Caption = "Date d'opération"
        ' "d" is the .NET short-date pattern of the current culture, so the time part is dropped.
        ' A French culture shows 15/03 as 15/03/yyyy.
        colReleveExtraitsFrame3GrilleECR_DATEOPE.DisplayFormat.FormatString = "d"
        colReleveExtraitsFrame3GrilleECR_DATEOPE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveExtraitsFrame3GrilleECR_DATEOPE.FieldName = "ECR_DATEOPE"
        ' MinWidth equals Width, so this column can't be shrunk below its initial 105 pixels when
        ' the grid resizes columns.
        colReleveExtraitsFrame3GrilleECR_DATEOPE.MinWidth = 105
        colReleveExtraitsFrame3GrilleECR_DATEOPE.Name = "colReleveExtraitsFrame3GrilleECR_DATEOPE"
        colReleveExtraitsFrame3GrilleECR_DATEOPE.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_DATEOPE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveExtraitsFrame3GrilleECR_DATEOPE.Visible = True
        colReleveExtraitsFrame3GrilleECR_DATEOPE.VisibleIndex = 0
        colReleveExtraitsFrame3GrilleECR_DATEOPE.Width = 105


        'LIBREF
        colReleveExtraitsFrame3GrilleLIBREF.Caption = "Libellé / référence"
        colReleveExtraitsFrame3GrilleLIBREF.FieldName = "LIBREF"
        ' LIBREF may shrink to 115 pixels from its 251 starting width, so it absorbs most of the
        ' width lost when the frame narrows.
        colReleveExtraitsFrame3GrilleLIBREF.MinWidth = 115
        colReleveExtraitsFrame3GrilleLIBREF.Name = "colReleveExtraitsFrame3GrilleLIBREF"
        colReleveExtraitsFrame3GrilleLIBREF.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleLIBREF.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveExtraitsFrame3GrilleLIBREF.Visible = True
        colReleveExtraitsFrame3GrilleLIBREF.VisibleIndex = 1
        colReleveExtraitsFrame3GrilleLIBREF.Width = 251

        'ECR_NUMPIECE
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.Caption = "N° pièce"
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.FieldName = "ECR_NUMPIECE"
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.MinWidth = 65
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.Name = "colReleveExtraitsFrame3GrilleECR_NUMPIECE"
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.OptionsColumn.AllowEdit = False
        ' Custom sort mode routes any sort on this column through the view's CustomColumnSort
        ' event. The user can't start one here, because AllowSort is off for the view.
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.Visible = True
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.VisibleIndex = 2
        colReleveExtraitsFrame3GrilleECR_NUMPIECE.Width = 111


        'ECR_DATEVAL
        colReleveExtraitsFrame3GrilleECR_DATEVAL.Caption = "Date de valeur"
        ' Same short-date culture format as the operation date, so the two dates line up visually
        ' in adjacent columns.
        colReleveExtraitsFrame3GrilleECR_DATEVAL.DisplayFormat.FormatString = "d"
        colReleveExtraitsFrame3GrilleECR_DATEVAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        colReleveExtraitsFrame3GrilleECR_DATEVAL.FieldName = "ECR_DATEVAL"
        colReleveExtraitsFrame3GrilleECR_DATEVAL.MinWidth = 100
        colReleveExtraitsFrame3GrilleECR_DATEVAL.Name = "colReleveExtraitsFrame3GrilleECR_DATEVAL"
        colReleveExtraitsFrame3GrilleECR_DATEVAL.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_DATEVAL.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colReleveExtraitsFrame3GrilleECR_DATEVAL.Visible = True
        colReleveExtraitsFrame3GrilleECR_DATEVAL.VisibleIndex = 3
        colReleveExtraitsFrame3GrilleECR_DATEVAL.Width = 100

        'ECR_MONTANT_DEBIT
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.AppearanceCell.Options.UseTextOptions = True
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.Caption = "Débit en EUR"
        ' "n" gives culture-dependent group separators and decimals. For example, 1234.5 shows as
        ' 1 234,50 under a French culture. Far alignment on both cell and header keeps the digits
        ' right-aligned under their caption.
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatString = "n"
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.FieldName = "ECR_MONTANT_DEBIT"
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.Name = "colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT"
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.Visible = True
        ' VisibleIndex 5 places Débit after Crédit (index 4), even though Débit comes first in the
        ' AddRange array. Swap these indexes to reverse the on-screen order.
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.VisibleIndex = 5
        colReleveExtraitsFrame3GrilleECR_MONTANT_DEBIT.Width = 219

        'ECR_MONTANT_CREDIT'
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.AppearanceCell.Options.UseTextOptions = True
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.AppearanceHeader.Options.UseTextOptions = True
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.Caption = "Crédit en EUR"
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatString = "n"
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.FieldName = "ECR_MONTANT_CREDIT"
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.MinWidth = 95
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.Name = "colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT"
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.Visible = True
        ' Index 4 puts Crédit immediately after the value date (3), so the visible order is
        ' operation date, label, piece number, value date, credit, debit.
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.VisibleIndex = 4
        colReleveExtraitsFrame3GrilleECR_MONTANT_CREDIT.Width = 245

        'ECR_05'
        colReleveExtraitsFrame3GrilleECR_05.Caption = "ECR_05"
        colReleveExtraitsFrame3GrilleECR_05.FieldName = "ECR_05"
        colReleveExtraitsFrame3GrilleECR_05.Name = "colReleveExtraitsFrame3GrilleECR_05"
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowEdit = False
        ' AllowFocus False keeps keyboard navigation from landing on this column, and
        ' ShowInCustomizationForm False keeps users from dragging it back into view.
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowFocus = False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowIncrementalSearch = False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowMove = False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowSize = False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.FixedWidth = True
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.ReadOnly = True
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.ShowCaption = False
        colReleveExtraitsFrame3GrilleECR_05.OptionsColumn.ShowInCustomizationForm = False
        ' The Boolean type matches the condition's Value1 = True. A different type could make the
        ' Equal comparison fail for every row.
        colReleveExtraitsFrame3GrilleECR_05.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]

        'ECR_COMMENTAIRE'
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.AppearanceCell.Options.UseTextOptions = True
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.Caption = "ECR_COMMENTAIRE"
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.FieldName = "ECR_COMMENTAIRE"
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.Name = "colReleveExtraitsFrame3GrilleECR_COMMENTAIRE"
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowFocus = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowIncrementalSearch = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowMove = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowSize = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.FixedWidth = True
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.ReadOnly = True
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.ShowCaption = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.OptionsColumn.ShowInCustomizationForm = False
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.UnboundType = DevExpress.Data.UnboundColumnType.String
        ' A width of 86 is given with FixedWidth, so if the column is ever made visible it keeps
        ' that size instead of taking part in auto-width.
        colReleveExtraitsFrame3GrilleECR_COMMENTAIRE.Width = 86

        'ECR_NUM_04'
        colReleveExtraitsFrame3GrilleECR_NUM_04.Caption = "ECR_NUM_04"
        colReleveExtraitsFrame3GrilleECR_NUM_04.FieldName = "ECR_NUM_04"
        colReleveExtraitsFrame3GrilleECR_NUM_04.Name = "colReleveExtraitsFrame3GrilleECR_NUM_04"
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowEdit = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowFocus = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowIncrementalSearch = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowMove = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowSize = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.ShowCaption = False
        colReleveExtraitsFrame3GrilleECR_NUM_04.OptionsColumn.ShowInCustomizationForm = False
        ' The Integer type is set even though the column is hidden, so its values keep numeric
        ' typing for any code reading them through the view.
        colReleveExtraitsFrame3GrilleECR_NUM_04.UnboundType = DevExpress.Data.UnboundColumnType.Integer


        '- AJOUT DES COMPOSANTS
        '======================
        gfrmMainForm.kpFrame3_52.Controls.Add(gcFrame3ReleveExtraits)
        ' Fill must come first. WinForms docks children from the last index to the first, so the
        ' top and bottom panels claim their edges before the grid fills the rest. Adding the grid
        ' last would let it cover the panels.
        gfrmMainForm.kpFrame3_52.Controls.Add(pcFrame3ReleveExtraitsBas)
        gfrmMainForm.kpFrame3_52.Controls.Add(pcFrame3ReleveExtraitsHaut)


        '- FIN
        '=========
        CType(pcFrame3ReleveExtraitsHaut, ISupportInitialize).EndInit()
        ' ResumeLayout(False) then PerformLayout lays the panel's docked labels out exactly once,
        ' now that the label sizes and padding are final.
        pcFrame3ReleveExtraitsHaut.ResumeLayout(False)
        pcFrame3ReleveExtraitsHaut.PerformLayout()

        CType(pcFrame3ReleveExtraitsBas, ISupportInitialize).EndInit()
        pcFrame3ReleveExtraitsBas.ResumeLayout(False)
        pcFrame3ReleveExtraitsBas.PerformLayout()

        gcFrame3ReleveExtraits.EndInit()
        gvFrame3ReleveExtraits.EndInit()
        ' ResumeLayout(True) on the host immediately docks all three new children, so the frame
        ' shows its final layout without waiting for another resize.
        gfrmMainForm.kpFrame3_52.ResumeLayout(True)

    End Sub

End Module
