' Builds, in code, the whole content of the page General.gfrmMainForm.kpFrame3_PARAPH1. It places
' a read-only, multi-select grid of remittances, a top strip with a status label and an attachment
' panel with an open button, and a right-hand panel with three display-only list boxes for signers
' who have signed, possible signers and possible validators. Every control is created new and
' stored in a field of the Details module, so other code reaches these controls through those
' fields once this routine has run. The routine follows the designer pattern: begin initialization
' and suspend layout, set properties, parent the controls, then end initialization and resume
' layout. It binds no data source and attaches no event handlers; it only builds and places the
' controls.
Imports System.Windows.Forms
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraEditors

Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports ComponentFactory.Krypton.Navigator


Imports DevExpress.XtraEditors.Controls


Partial Module Details


    ''' <summary>
    ''' Creates every control first and only then configures them, because the
    ''' BeginInit/SuspendLayout block that follows needs all the instances to exist. The tab page
    ''' kpFrame3_PARAPH1 must already exist on gfrmMainForm, since it is suspended here and receives
    ''' the three top-level controls at the end.
    ''' </summary>
    Public Sub CreerDetailPARAPH_FICHIERS_EN_ATTENTE()

        'Etape 1 -> La grille *****************************************************************************************
        gcFrame3ParapheurFichiersEnAttente = New GridControl
        ' The view is created next to the grid but is linked to it only later, through MainView,
        ' ViewCollection and the view's GridControl property. The ten columns created below are
        ' attached to the view by Columns.AddRange.
        gvFrame3ParapheurFichiersEnAttente = New GridView
        colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE = New GridColumn
        colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE = New GridColumn
        ' The top strip is a LayoutControl whose root group holds two items: one wraps the status
        ' label and one wraps the attachment panel. The panel's button and four labels are
        ' ordinary child controls of the panel, positioned by absolute locations outside the
        ' layout engine.
        lcFrame3ParapheurFichiersEnAttente = New LayoutControl
        lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2 = New LabelControl
        pcFrame3ParapheurFichiersEnAttentePieceJointe = New PanelControl
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe = New SimpleButton
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value = New LabelControl
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece = New LabelControl
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value = New LabelControl
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire = New LabelControl
        lcgFrame3ParapheurFichiersEnAttente = New LayoutControlGroup
        lciFrame3ParapheurFichiersEnAttentePieceJointe = New LayoutControlItem
        lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2 = New LayoutControlItem
        ' The right-hand detail area is a bordered panel that hosts a second LayoutControl. Its
        ' root group stacks three items, each wrapping one of the three list boxes created on the
        ' next lines.
        pcFrame3ParapheurFichiersEnAttenteDetail = New PanelControl
        lcFrame3ParapheurFichiersEnAttenteDetail = New LayoutControl
        lbcFrame3ParapheurFichiersEnAttenteValideurPossible = New ListBoxControl
        lbcFrame3ParapheurFichiersEnAttenteSignatairePossible = New ListBoxControl
        lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne = New ListBoxControl
        lcgFrame3ParapheurFichiersEnAttenteDetail = New LayoutControlGroup
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne = New LayoutControlItem
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible = New LayoutControlItem
        lciFrame3ParapheurFichiersEnAttenteValideurPossible = New LayoutControlItem

        ' Every ISupportInitialize component is put in initialization mode, and every container
        ' with children is suspended, so the many property assignments below do not trigger
        ' repeated layout passes. Each BeginInit here is matched by an EndInit in the closing
        ' block, and each SuspendLayout by a ResumeLayout.
        CType(gcFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3ParapheurFichiersEnAttente.SuspendLayout()
        CType(pcFrame3ParapheurFichiersEnAttentePieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ParapheurFichiersEnAttentePieceJointe.SuspendLayout()
        CType(lcgFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurFichiersEnAttentePieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(pcFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        pcFrame3ParapheurFichiersEnAttenteDetail.SuspendLayout()
        CType(lcFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        lcFrame3ParapheurFichiersEnAttenteDetail.SuspendLayout()
        CType(lbcFrame3ParapheurFichiersEnAttenteValideurPossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3ParapheurFichiersEnAttenteSignatairePossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lcgFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurFichiersEnAttenteSignaturePossible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(lciFrame3ParapheurFichiersEnAttenteValideurPossible, System.ComponentModel.ISupportInitialize).BeginInit()
        ' The host tab page is suspended as well, because three docked controls are added to it at
        ' the end and their docking should be resolved in one pass rather than after each
        ' addition.
        General.gfrmMainForm.kpFrame3_PARAPH1.SuspendLayout()

        'Definition de la grille
        With gcFrame3ParapheurFichiersEnAttente
            ' Dock Fill makes the grid take whatever the page leaves after the Top strip and the
            ' Right panel. The Location and Size below record that docked result: with a strip 77
            ' high and a panel 259 wide, a 1036 × 350 page leaves 1036 − 259 = 777 by 350 − 77 =
            ' 273 at (0, 77).
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(0, 77)
            ' Both sides of the grid/view link are set: the grid names the view as MainView and
            ' registers it in ViewCollection, and further down the view points back to the grid
            ' through its GridControl property.
            .MainView = gvFrame3ParapheurFichiersEnAttente
            .Margin = New Padding(0)
            .Name = "gcFrame3ParapheurFichiersEnAttente"
            .Size = New System.Drawing.Size(777, 273)
            .TabIndex = 16
            .ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3ParapheurFichiersEnAttente})
        End With

        'gv
        With gvFrame3ParapheurFichiersEnAttente
            .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder

            ' The array order fixes each column's position in the Columns collection. On-screen
            ' order comes from VisibleIndex 0 to 5. The four columns that never get Visible = True
            ' stay hidden but remain part of the view, so their values travel with each row.
            .Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE, _
                                                                            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE})

            ' Focus is drawn around the whole row, and with EnableAppearanceFocusedCell off the
            ' focused cell is not highlighted on its own, so the grid behaves as a row picker
            ' rather than a cell editor.
            .FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            .GridControl = gcFrame3ParapheurFichiersEnAttente
            .Name = "gvFrame3ParapheurFichiersEnAttente"
            .NewItemRowText = "Aucun élément n'est sélectionné"
            ' Incremental search lets the user type to jump to a matching value in the focused
            ' column. The four hidden columns switch it off individually in their own settings.
            .OptionsBehavior.AllowIncrementalSearch = True
            ' Rows are read-only at two levels: Editable is False for the whole view, and
            ' AllowEdit is False again on every column. Turning only one of the two back on does
            ' not make cells editable.
            .OptionsBehavior.Editable = False
            ' Filtering, the group panel and the row indicator column are all switched off,
            ' leaving header clicks for sorting as the main interaction with the column headers.
            .OptionsCustomization.AllowFilter = False
            ' Layouts saved from this view carry the version string "1". A layout saved under a
            ' different string is treated as coming from another version when it is restored.
            .OptionsLayout.LayoutVersion = "1"
            .OptionsSelection.EnableAppearanceFocusedCell = False
            'PARAPH
            .OptionsSelection.MultiSelect = True
            .OptionsView.ShowGroupPanel = False
            .OptionsView.ShowIndicator = False
            .PaintStyleName = "Skin"
            ' The initial sort is ascending on NUM_REMISE. With numeric values, remittances 3, 12
            ' and 7 appear as 3, 7, 12. The user can still re-sort by clicking another header.
            .SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE, DevExpress.Data.ColumnSortOrder.Ascending)})
            .ViewCaption = "Portefeuille"

            ' 
            ' colFrame3GrilleNUM_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.AppearanceCell.Options.UseTextOptions = True
            ' Cell and header text both align to the near side. UseTextOptions must be True for
            ' the HAlignment set just after it to take effect, which is why every alignment in
            ' this routine is paired with that flag.
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.AppearanceHeader.Options.UseTextOptions = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.Caption = "N° remise"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.FieldName = "NUM_REMISE"
            ' MinWidth keeps this column from being narrowed below 75 px, whether by the user or
            ' by automatic sizing. No starting Width is given, unlike the other visible columns.
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.MinWidth = 75
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.OptionsColumn.AllowEdit = False
            ' UnboundType declares the column's value type as Integer. The other columns declare
            ' Decimal, DateTime or String to match the values they hold, and that type governs how
            ' values are compared when sorting.
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_REMISE.VisibleIndex = 0

            ' 
            ' colFrame3GrilleNB_OPERATIONS
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.AppearanceCell.Options.UseTextOptions = True
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.AppearanceHeader.Options.UseTextOptions = True
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.Caption = "Nb d'opérations"
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.FieldName = "NB_OPERATIONS"
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.MinWidth = 100
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.Name = "colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS"
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.UnboundType = DevExpress.Data.UnboundColumnType.Integer
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.VisibleIndex = 1
            ' Width is a starting width. With the view's default automatic column width, the
            ' visible widths 114, 97, 103, 226 and 421 act as proportions scaled to the grid's
            ' client width.
            colParapheurFichiersEnAttenteFrame3GrilleNB_OPERATIONS.Width = 114

            ' 
            ' colFrame3GrilleMONTANT_TOTAL
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.AppearanceCell.Options.UseTextOptions = True
            ' Amounts are right-aligned (Far) in both cell and header so that digits line up
            ' across rows and under the caption.
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.AppearanceHeader.Options.UseTextOptions = True
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.Caption = "Montant total"
            ' Format "n" shows a grouped number with the current culture's default decimal count.
            ' For example, with a culture using two decimals and a comma group separator, 1234.5
            ' is displayed as 1,234.50.
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.DisplayFormat.FormatString = "n"
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.FieldName = "MONTANT_TOTAL"
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.MinWidth = 90
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.Name = "colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL"
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.VisibleIndex = 2
            colParapheurFichiersEnAttenteFrame3GrilleMONTANT_TOTAL.Width = 97

            ' 
            ' colFrame3GrilleDATE_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.Caption = "Date de remise"
            ' Format "d" shows only the date part in the current culture's short date pattern, so
            ' any time of day stored in the value is not displayed.
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.DisplayFormat.FormatString = "d"
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.FieldName = "DATE_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.MinWidth = 85
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.VisibleIndex = 3
            colParapheurFichiersEnAttenteFrame3GrilleDATE_REMISE.Width = 103

            ' 
            ' colFrame3GrilleTYPE_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.AppearanceCell.Options.UseTextOptions = True
            ' Only the cell alignment is overridden here. The header of this column keeps the
            ' default alignment from the skin.
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.Caption = "Type de remise"
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.FieldName = "TYPE_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.MinWidth = 100
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.String
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.VisibleIndex = 4
            colParapheurFichiersEnAttenteFrame3GrilleTYPE_REMISE.Width = 226

            ' 
            ' colFrame3GrilleREF_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.Caption = "Référence remise"
            ' This text column sets no TextOptions, so both cell and header use the default
            ' alignment. It has the largest starting width of all visible columns, 421.
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.FieldName = "REF_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.MinWidth = 110
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.String
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.Visible = True
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.VisibleIndex = 5
            colParapheurFichiersEnAttenteFrame3GrilleREF_REMISE.Width = 421

            ' 
            ' colFrame3GrilleNOM_FICHIER
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.Caption = "NOM_FICHIER"
            ' NOM_FICHIER is a hidden, locked column. Visible is never set, so it gets no visible
            ' index. It is also excluded from focus, grouping, merging, moving, resizing,
            ' incremental search and the customization form, so the user has no built-in way to
            ' display it. Its caption is simply the field name.
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.FieldName = "NOM_FICHIER"
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.Name = "colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER"
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowFocus = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowIncrementalSearch = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowMove = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.AllowSize = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.FixedWidth = True
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.ReadOnly = True
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.ShowCaption = False
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.OptionsColumn.ShowInCustomizationForm = False
            ' Custom sort mode hands the comparison of this column's values to the view's custom
            ' column sort event instead of comparing the values directly.
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.UnboundType = DevExpress.Data.UnboundColumnType.String
            ' FixedWidth together with AllowSize False keeps this column at 179 px if code ever
            ' makes it visible. While hidden, the width has no visible effect.
            colParapheurFichiersEnAttenteFrame3GrilleNOM_FICHIER.Width = 179

            ' 
            ' colFrame3GrilleNUM_DEBUT_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.Caption = "NUM_DEBUT_REMISE"
            ' NUM_DEBUT_REMISE uses the same locked, hidden setup as NOM_FICHIER and is typed as
            ' Integer. It keeps the default sort mode.
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.FieldName = "NUM_DEBUT_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowFocus = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowIncrementalSearch = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowMove = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.AllowSize = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.FixedWidth = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ReadOnly = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ShowCaption = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.OptionsColumn.ShowInCustomizationForm = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_DEBUT_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

            ' 
            ' colFrame3GrilleNUM_FIN_REMISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.Caption = "NUM_FIN_REMISE"
            ' NUM_FIN_REMISE is configured the same way as NUM_DEBUT_REMISE, with an Integer value
            ' type and every user option that could reveal or move it switched off.
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.FieldName = "NUM_FIN_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE"
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowFocus = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowIncrementalSearch = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowMove = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.AllowSize = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.FixedWidth = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ReadOnly = True
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ShowCaption = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.OptionsColumn.ShowInCustomizationForm = False
            colParapheurFichiersEnAttenteFrame3GrilleNUM_FIN_REMISE.UnboundType = DevExpress.Data.UnboundColumnType.Integer

            ' 
            ' colFrame3GrilleVIR_DEVISE
            ' 
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.Caption = "VIR_DEVISE"
            ' VIR_DEVISE is the last hidden column and is typed as String. Like the two number
            ' columns, and unlike NOM_FICHIER, it keeps the default sort mode.
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.FieldName = "VIR_DEVISE"
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.Name = "colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE"
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowEdit = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowFocus = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowIncrementalSearch = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowMove = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.AllowSize = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.FixedWidth = True
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.ReadOnly = True
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.ShowCaption = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.OptionsColumn.ShowInCustomizationForm = False
            colParapheurFichiersEnAttenteFrame3GrilleVIR_DEVISE.UnboundType = DevExpress.Data.UnboundColumnType.String
        End With

        ' Docked Top, the strip keeps only its 77 px height, and its width follows the page. Its
        ' two child controls are added to Controls here, and each is then bound to a layout item
        ' through that item's Control property further down.
        With lcFrame3ParapheurFichiersEnAttente
            .Controls.Add(lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2)
            .Controls.Add(pcFrame3ParapheurFichiersEnAttentePieceJointe)
            .Dock = DockStyle.Top
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lcFrame3ParapheurFichiersEnAttente"
            .Root = lcgFrame3ParapheurFichiersEnAttente
            .Size = New System.Drawing.Size(1036, 77)
            .TabIndex = 0
            .Text = "LayoutControl1"
        End With

        'Etat du flux
        With lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2
            ' Equal minimum and maximum heights clamp the label to exactly 13 px high. Its width
            ' can range from 18 to 1269 px as the layout item resizes it. It starts with the text
            ' "N.C".
            .Location = New System.Drawing.Point(12, 17)
            .MaximumSize = New System.Drawing.Size(1269, 13)
            .MinimumSize = New System.Drawing.Size(18, 13)
            .Name = "lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2"
            .Size = New System.Drawing.Size(552, 13)
            ' StyleController ties the label's appearance to the layout control, so the label
            ' follows the look configured there rather than its own defaults.
            .StyleController = lcFrame3ParapheurFichiersEnAttente
            .TabIndex = 22
            .Text = "N.C"
        End With

        'Pièce jointe 
        pcFrame3ParapheurFichiersEnAttentePieceJointe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The attachment panel is not a layout control. Its five children are placed by absolute
        ' Location values inside the panel, so moving one of them means editing its coordinates by
        ' hand.
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Controls.Add(sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Controls.Add(lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Controls.Add(lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Controls.Add(lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Controls.Add(lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Location = New System.Drawing.Point(568, 12)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.MaximumSize = New System.Drawing.Size(456, 53)
        ' Equal minimum, maximum and current sizes lock the panel at 456 × 53, so the layout item
        ' around it cannot stretch or shrink it when the strip is resized.
        pcFrame3ParapheurFichiersEnAttentePieceJointe.MinimumSize = New System.Drawing.Size(456, 53)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Name = "pcFrame3ParapheurFichiersEnAttentePieceJointe"
        pcFrame3ParapheurFichiersEnAttentePieceJointe.Size = New System.Drawing.Size(456, 53)
        pcFrame3ParapheurFichiersEnAttentePieceJointe.TabIndex = 18


        'ouvrir
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Image = My.Resources.Resources.paperclip 'PARAPH
        ' The button shows the paperclip image from the project resources, centred. It sits at x =
        ' 305 and is 146 px wide, so it ends at 451, inside the 456 px panel.
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Location = New System.Drawing.Point(305, 5)
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Name = "sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe"
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Size = New System.Drawing.Size(146, 45)
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.TabIndex = 4
        sbFrame3ParapheurFichiersEnAttentePieceJointeCommentaireAddPieceJointe.Text = "Ouvrir la pièce jointe"

        ' Each value label starts at x = 109, just after its bold caption, which starts at x = 3
        ' and is 100 px wide (ending at 103). Both value labels start with the same initial text.
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Location = New System.Drawing.Point(109, 33)
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Name = "lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value"
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Size = New System.Drawing.Size(108, 13)
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.TabIndex = 3
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece_Value.Text = "PIECE_JOINTE_COMM"

        ' Caption labels use bold Tahoma 8.25. UseFont must be True, or the appearance font is
        ' ignored and the default font is drawn.
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Appearance.Options.UseFont = True
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Location = New System.Drawing.Point(3, 33)
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Name = "lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece"
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Size = New System.Drawing.Size(100, 13)
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.TabIndex = 2
        lblFrame3ParapheurFichiersEnAttentePieceJointeNomPiece.Text = "Nom pièce jointe :"

        ' The comment value sits on its own row below its caption, at y = 16. The attachment name
        ' caption and its value share the row at y = 33.
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.Location = New System.Drawing.Point(3, 16)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.Name = "lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value"
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.Size = New System.Drawing.Size(108, 13)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.TabIndex = 1
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire_Value.Text = "PIECE_JOINTE_COMM"

        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Appearance.Options.UseFont = True
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Location = New System.Drawing.Point(3, -3)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Name = "lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire"
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Size = New System.Drawing.Size(83, 13)
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.TabIndex = 0
        lblFrame3ParapheurFichiersEnAttentePieceJointeCommentaire.Text = "Commentaire :"

        ' The root group places its two items side by side: the status item at x 0 with width 556,
        ' and the attachment item at x 556 with width 460. Together they use 1016 of the group's
        ' 1036 px; the other 20 px in width, like 77 − 57 = 20 px in height, lie outside the
        ' items.
        With lcgFrame3ParapheurFichiersEnAttente
            .CustomizationFormText = "LayoutControlGroup1"
            .Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ParapheurFichiersEnAttentePieceJointe, _
                                                                        lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2})
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lcgFrame3ParapheurFichiersEnAttente"
            .Size = New System.Drawing.Size(1036, 77)
            .Text = "lcgFrame3ParapheurFichiersEnAttente"
            .TextVisible = False
        End With

        'Pièce jointe 

        With lciFrame3ParapheurFichiersEnAttentePieceJointe
            ' The item is 460 × 57, 4 px larger in each direction than the locked 456 × 53 panel,
            ' which leaves room around the control. TextVisible False with a zero text size means
            ' no caption takes any of that space.
            .Control = pcFrame3ParapheurFichiersEnAttentePieceJointe
            .CustomizationFormText = "LayoutControlItem1"
            .Location = New System.Drawing.Point(556, 0)
            .Name = "lciFrame3ParapheurFichiersEnAttentePieceJointe"
            .Size = New System.Drawing.Size(460, 57) 'PARAPH
            .Text = "lciFrame3ParapheurFichiersEnAttentePieceJointe"
            .TextSize = New System.Drawing.Size(0, 0)
            .TextToControlDistance = 0
            .TextVisible = False
        End With

        'Etat du flux
        With lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2
            ' Spacing adds 5 px above the label inside this item, pushing the status text down.
            ' That is why the label's recorded location has y = 17, which is 12 + 5, while its x
            ' stays at 12.
            .Control = lblFrame3ParapheurFichiersEnAttenteEtatDuFlux2
            .CustomizationFormText = "LayoutControlItem2"
            .Location = New System.Drawing.Point(0, 0)
            .Name = "lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2"
            .Size = New System.Drawing.Size(556, 57)
            .Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
            .Text = "lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2"
            .TextSize = New System.Drawing.Size(0, 0)
            .TextToControlDistance = 0
            .TextVisible = False
        End With

        ' Docked Right, the panel keeps its 259 px width and takes the full height below the top
        ' strip. The inner layout control sits at (2, 2) with 255 × 269, leaving 2 px on each side
        ' inside the simple border: 259 − 4 = 255 and 273 − 4 = 269.
        With pcFrame3ParapheurFichiersEnAttenteDetail
            .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
            .Controls.Add(lcFrame3ParapheurFichiersEnAttenteDetail)
            .Dock = DockStyle.Right
            .Location = New System.Drawing.Point(777, 77)
            .Name = "pcFrame3ParapheurFichiersEnAttenteDetail"
            .Size = New System.Drawing.Size(259, 273)
            .TabIndex = 21
        End With

        
        'layout control de droite
        With lcFrame3ParapheurFichiersEnAttenteDetail
            ' The three list boxes are children of the inner layout control, and the items of its
            ' root group position them. The order of these Add calls does not decide their
            ' vertical stacking; the item locations do.
            .Controls.Add(lbcFrame3ParapheurFichiersEnAttenteValideurPossible)
            .Controls.Add(lbcFrame3ParapheurFichiersEnAttenteSignatairePossible)
            .Controls.Add(lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne)
            .Dock = DockStyle.Fill
            .Location = New System.Drawing.Point(2, 2)
            .Name = "lcFrame3ParapheurFichiersEnAttenteDetail"
            .Root = lcgFrame3ParapheurFichiersEnAttenteDetail
            .Size = New System.Drawing.Size(255, 269)
            .TabIndex = 18
            .Text = "LayoutControl1"
        End With

        With lbcFrame3ParapheurFichiersEnAttenteValideurPossible
            .HorizontalScrollbar = True
            .Location = New System.Drawing.Point(12, 193)
            .Name = "lbcFrame3ParapheurFichiersEnAttenteValideurPossible"
            ' SelectionMode None makes the list display-only: the user can scroll it, horizontally
            ' too for long entries, but cannot select an entry.
            .SelectionMode = Windows.Forms.SelectionMode.None
            .Size = New System.Drawing.Size(231, 64)
            .StyleController = lcFrame3ParapheurFichiersEnAttenteDetail
            .TabIndex = 7
        End With

        With lbcFrame3ParapheurFichiersEnAttenteSignatairePossible
            .HorizontalScrollbar = True
            .Location = New System.Drawing.Point(12, 110)
            .Name = "lbcFrame3ParapheurFichiersEnAttenteSignatairePossible"
            .SelectionMode = Windows.Forms.SelectionMode.None
            .Size = New System.Drawing.Size(231, 63)
            .StyleController = lcFrame3ParapheurFichiersEnAttenteDetail
            .TabIndex = 5
        End With

        With lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne
            .HorizontalScrollbar = True
            .Location = New System.Drawing.Point(12, 28)
            .Name = "lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne"
            .SelectionMode = Windows.Forms.SelectionMode.None
            .Size = New System.Drawing.Size(231, 62)
            .StyleController = lcFrame3ParapheurFichiersEnAttenteDetail
            ' Tab order in the detail panel runs 4, 5, 7 from the top list down, the same order as
            ' their vertical placement.
            .TabIndex = 4
        End With

        lcgFrame3ParapheurFichiersEnAttenteDetail.CustomizationFormText = "lcgFrame3ParapheurFichiersEnAttenteDetail"
        ' Group borders are hidden, and EnableIndentsWithoutBorders keeps the group's indents even
        ' though no border is drawn, so the lists keep a margin from the panel edge.
        lcgFrame3ParapheurFichiersEnAttenteDetail.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        lcgFrame3ParapheurFichiersEnAttenteDetail.GroupBordersVisible = False
        ' The items stack in three rows: already signed at y 0 (82 high), possible signers at y 82
        ' (83 high) and possible validators at y 165 (84 high). That is 82 + 83 + 84 = 249 of the
        ' group's 269 px height, and each item is 235 of the 255 px width.
        lcgFrame3ParapheurFichiersEnAttenteDetail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne, lciFrame3ParapheurFichiersEnAttenteSignaturePossible, lciFrame3ParapheurFichiersEnAttenteValideurPossible})
        lcgFrame3ParapheurFichiersEnAttenteDetail.Location = New System.Drawing.Point(0, 0)
        lcgFrame3ParapheurFichiersEnAttenteDetail.Name = "lcgFrame3ParapheurFichiersEnAttenteDetail"
        lcgFrame3ParapheurFichiersEnAttenteDetail.Size = New System.Drawing.Size(255, 269)
        lcgFrame3ParapheurFichiersEnAttenteDetail.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        lcgFrame3ParapheurFichiersEnAttenteDetail.Text = "lcgFrame3ParapheurFichiersEnAttenteDetail"
        lcgFrame3ParapheurFichiersEnAttenteDetail.TextVisible = False

        ' Each item draws its caption above its list (TextLocation Top) in bold. The three items
        ' share a text size of 177 × 13, so all captions take the same space.
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.Control = lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.CustomizationFormText = "Signataire(s) ayant déjà signé :"
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.Location = New System.Drawing.Point(0, 0)
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.Name = "lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne"
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.Size = New System.Drawing.Size(235, 82)
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.Text = "Signataire(s) ayant déjà signé :"
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne.TextSize = New System.Drawing.Size(177, 13)

        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.Control = lbcFrame3ParapheurFichiersEnAttenteSignatairePossible
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.CustomizationFormText = "Signataire(s) possible(s) :"
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.Location = New System.Drawing.Point(0, 82)
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.Name = "lciFrame3ParapheurFichiersEnAttenteSignaturePossible"
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.Size = New System.Drawing.Size(235, 83)
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.Text = "Signataire(s) possible(s) :"
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3ParapheurFichiersEnAttenteSignaturePossible.TextSize = New System.Drawing.Size(177, 13)

        lciFrame3ParapheurFichiersEnAttenteValideurPossible.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.AppearanceItemCaption.Options.UseFont = True
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Control = lbcFrame3ParapheurFichiersEnAttenteValideurPossible
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.CustomizationFormText = "Valideur(s) possible(s) :"
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Location = New System.Drawing.Point(0, 165)
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.MinSize = New System.Drawing.Size(50, 36)
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Name = "lciFrame3ParapheurFichiersEnAttenteValideurPossible"
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Size = New System.Drawing.Size(235, 84)
        ' Custom size constraints with a MinSize of 50 × 36 let the validators item shrink down to
        ' that size when the panel has little vertical space.
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.Text = "Valideur(s) possible(s) :"
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.TextLocation = DevExpress.Utils.Locations.Top
        lciFrame3ParapheurFichiersEnAttenteValideurPossible.TextSize = New System.Drawing.Size(177, 13)

        '
        ' kpFrame3_PARAPH
        ' 
        General.gfrmMainForm.kpFrame3_PARAPH1.Controls.Add(gcFrame3ParapheurFichiersEnAttente)
        ' Add order drives docking: WinForms docks controls from the last one added back to the
        ' first. The Top strip, added last, claims its 77 px first; the Right panel then takes 259
        ' px of the rest; and the Fill grid, added first, gets what remains. Reordering these
        ' three lines changes which control gives up space.
        General.gfrmMainForm.kpFrame3_PARAPH1.Controls.Add(pcFrame3ParapheurFichiersEnAttenteDetail)
        General.gfrmMainForm.kpFrame3_PARAPH1.Controls.Add(lcFrame3ParapheurFichiersEnAttente)

        ' The EndInit calls mirror the earlier BeginInit calls one for one. ResumeLayout(True)
        ' runs each container's pending layout immediately instead of waiting for the next layout
        ' request.
        CType(gcFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3ParapheurFichiersEnAttente.ResumeLayout(True)
        CType(pcFrame3ParapheurFichiersEnAttentePieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3ParapheurFichiersEnAttentePieceJointe.ResumeLayout(True)
        ' PerformLayout makes the attachment panel arrange its absolutely placed children right
        ' away, after its initialization has ended.
        pcFrame3ParapheurFichiersEnAttentePieceJointe.PerformLayout()
        CType(lcgFrame3ParapheurFichiersEnAttente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurFichiersEnAttentePieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurFichiersEnAttenteEtatDuFlux2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pcFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).EndInit()
        pcFrame3ParapheurFichiersEnAttenteDetail.ResumeLayout(True)
        CType(lcFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).EndInit()
        lcFrame3ParapheurFichiersEnAttenteDetail.ResumeLayout(True)
        CType(lbcFrame3ParapheurFichiersEnAttenteValideurPossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3ParapheurFichiersEnAttenteSignatairePossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lbcFrame3ParapheurFichiersEnAttenteSignataireAyantDejaSigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lcgFrame3ParapheurFichiersEnAttenteDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurFichiersEnAttenteSignataireAyantSigne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurFichiersEnAttenteSignaturePossible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(lciFrame3ParapheurFichiersEnAttenteValideurPossible, System.ComponentModel.ISupportInitialize).EndInit()
        ' The page is resumed last, so its docking is computed once, after every child control has
        ' finished initializing and laying out.
        General.gfrmMainForm.kpFrame3_PARAPH1.ResumeLayout(True)

    End Sub

End Module
