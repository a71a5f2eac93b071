' Builds a read-only DevExpress grid that lists SMR complementary information rows, and docks it
' into the main form's kpFrame3_SMR9 panel. The single Sub creates the grid control, its grid view
' and nine columns, and stores each in a module-level field. It configures all of them between
' BeginInit/EndInit and a SuspendLayout/ResumeLayout pair on the panel, then adds the grid to the
' panel. No DataSource is set here, so the grid stays empty until a source whose field names match
' the columns' FieldName values is assigned.
#Region "Imports"
Imports System
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraLayout
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Utils
#End Region

Partial Module Details

#Region "SMR - Informations complémentaires"

    ''' <summary>
    ''' Declared WithEvents at module level so Handles clauses in the Details module can attach to
    ''' the grid, its view and its columns. Each field stays Nothing until
    ''' CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES runs.
    ''' </summary>
    Friend WithEvents gcFrame3SMRInfoCompl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvFrame3SMRInfoCompl As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSMRInfoComplFrame3GrilleDATE_SMR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleEMETTEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleDESTINATAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleRIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleRIBDEST As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleNB_ECRITURES As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleTYPE_INFO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSMRInfoComplFrame3GrilleINTEGRABLE As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Creates and wires the whole grid in one pass, so it should run once per panel. A second call
    ''' builds new objects and adds another grid to kpFrame3_SMR9, while the first grid stays in the
    ''' panel's Controls collection.
    ''' </summary>
    Public Sub CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()

        '--------------------------------------------------------------------
        gcFrame3SMRInfoCompl = New DevExpress.XtraGrid.GridControl
        gvFrame3SMRInfoCompl = New DevExpress.XtraGrid.Views.Grid.GridView
        colSMRInfoComplFrame3GrilleDATE_SMR = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleEMETTEUR = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleDESTINATAIRE = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleRIB = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleRIBDEST = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleNB_ECRITURES = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleTYPE_INFO = New DevExpress.XtraGrid.Columns.GridColumn
        colSMRInfoComplFrame3GrilleINTEGRABLE = New DevExpress.XtraGrid.Columns.GridColumn
        ' BeginInit on both the grid and its view holds back internal updates while dozens of
        ' properties are set. It must be paired with the EndInit calls at the end of this Sub, or
        ' the grid stays in initialization mode.
        CType(gcFrame3SMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gvFrame3SMRInfoCompl, System.ComponentModel.ISupportInitialize).BeginInit()
        ' Suspending the panel's layout keeps it from re-laying out as the docked grid is added.
        ' It is paired with the ResumeLayout(True) call at the end.
        gfrmMainForm.kpFrame3_SMR9.SuspendLayout()
        '--------------------------------------------------------------------
        '--------------------------------------------------------------------
        ' gcFrame3SMRInfoCompl
        '--------------------------------------------------------------------
        gcFrame3SMRInfoCompl.Dock = System.Windows.Forms.DockStyle.Fill
        ' With Dock set to Fill, the panel overrides Location and Size, so (0,0) and 1031x280 are
        ' only starting values before the first layout.
        gcFrame3SMRInfoCompl.Location = New System.Drawing.Point(0, 0)
        ' The view must be both the grid's MainView and a member of ViewCollection (added below),
        ' and it points back to the grid through its GridControl property. All three links are set
        ' in this Sub.
        gcFrame3SMRInfoCompl.MainView = gvFrame3SMRInfoCompl
        gcFrame3SMRInfoCompl.Margin = New System.Windows.Forms.Padding(0)
        gcFrame3SMRInfoCompl.Name = "gcFrame3SMRInfoCompl"
        gcFrame3SMRInfoCompl.Size = New System.Drawing.Size(1031, 280)
        gcFrame3SMRInfoCompl.TabIndex = 15
        gcFrame3SMRInfoCompl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gvFrame3SMRInfoCompl})
        '--------------------------------------------------------------------
        ' gvFrame3SMRInfoCompl
        '--------------------------------------------------------------------
        gvFrame3SMRInfoCompl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' The order of this array only fills the Columns collection; on-screen order comes from
        ' each column's VisibleIndex. That gives TYPE_INFO(0), DATE_SMR(1), EMETTEUR(2), RIB(3),
        ' DESTINATAIRE(4), RIBDEST(5), NB_ECRITURES(6), MONTANT(7), INTEGRABLE(8).
        gvFrame3SMRInfoCompl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {colSMRInfoComplFrame3GrilleDATE_SMR, colSMRInfoComplFrame3GrilleEMETTEUR, colSMRInfoComplFrame3GrilleDESTINATAIRE, colSMRInfoComplFrame3GrilleRIB, colSMRInfoComplFrame3GrilleRIBDEST, colSMRInfoComplFrame3GrilleNB_ECRITURES, colSMRInfoComplFrame3GrilleMONTANT, colSMRInfoComplFrame3GrilleTYPE_INFO, colSMRInfoComplFrame3GrilleINTEGRABLE})
        ' Row-wide focus drawing, together with EnableAppearanceFocusedCell = False below,
        ' highlights the whole focused row instead of a single cell.
        gvFrame3SMRInfoCompl.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        gvFrame3SMRInfoCompl.GridControl = gcFrame3SMRInfoCompl
        gvFrame3SMRInfoCompl.Name = "gvFrame3SMRInfoCompl"
        gvFrame3SMRInfoCompl.NewItemRowText = "Aucun élément n'est sélectionné"
        gvFrame3SMRInfoCompl.OptionsBehavior.AllowIncrementalSearch = True
        ' View-level Editable = False, backed by AllowEdit = False on every column, makes the grid
        ' display-only. Users can select and search rows but cannot change values.
        gvFrame3SMRInfoCompl.OptionsBehavior.Editable = False
        ' Layout version tag stored with saved layouts. Changing it makes the grid treat layouts
        ' saved under the old tag as a different version when they are restored.
        gvFrame3SMRInfoCompl.OptionsLayout.LayoutVersion = "1"
        gvFrame3SMRInfoCompl.OptionsSelection.EnableAppearanceFocusedCell = False
        ' MultiSelect lets the user select several rows at once. Any code reading the selection
        ' must therefore handle more than one selected row.
        gvFrame3SMRInfoCompl.OptionsSelection.MultiSelect = True
        gvFrame3SMRInfoCompl.OptionsCustomization.AllowColumnResizing = True
        gvFrame3SMRInfoCompl.OptionsView.ShowGroupPanel = False
        gvFrame3SMRInfoCompl.OptionsView.ShowIndicator = False
        gvFrame3SMRInfoCompl.OptionsCustomization.AllowFilter = False
        gvFrame3SMRInfoCompl.PaintStyleName = "Skin"
        ' The default sort is on the DATE_SMR column, which reads the DATE_RELEVE field, in
        ' descending order, so the newest information appears first. A user click on another
        ' header replaces this sort.
        gvFrame3SMRInfoCompl.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colSMRInfoComplFrame3GrilleDATE_SMR, DevExpress.Data.ColumnSortOrder.Descending)})
        gvFrame3SMRInfoCompl.ViewCaption = "Portefeuille"
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleDATE_SMR
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleDATE_SMR.Caption = "Date de l'information"
        ' The "d" format with a DateTime FormatType shows the culture's short date pattern and
        ' drops any time part. Rows with the same day but different times therefore look
        ' identical, though they still sort by full value.
        colSMRInfoComplFrame3GrilleDATE_SMR.DisplayFormat.FormatString = "d"
        colSMRInfoComplFrame3GrilleDATE_SMR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' The data field is DATE_RELEVE even though the column is named DATE_SMR. The source must
        ' supply DATE_RELEVE for this column to show values.
        colSMRInfoComplFrame3GrilleDATE_SMR.FieldName = "DATE_RELEVE"
        colSMRInfoComplFrame3GrilleDATE_SMR.MinWidth = 125
        colSMRInfoComplFrame3GrilleDATE_SMR.Name = "colSMRInfoComplFrame3GrilleDATE_SMR"
        colSMRInfoComplFrame3GrilleDATE_SMR.OptionsColumn.AllowEdit = False
        ' Gives the column a DateTime value type, matching the DateTime display format set above.
        colSMRInfoComplFrame3GrilleDATE_SMR.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        colSMRInfoComplFrame3GrilleDATE_SMR.Visible = True
        colSMRInfoComplFrame3GrilleDATE_SMR.VisibleIndex = 1
        colSMRInfoComplFrame3GrilleDATE_SMR.Width = 125
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleEMETTEUR
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleEMETTEUR.Caption = "Nom Emetteur"
        ' The field name is spelled EMETEUR, with one T, unlike the column name. The data source
        ' must use this exact spelling.
        colSMRInfoComplFrame3GrilleEMETTEUR.FieldName = "EMETEUR"
        colSMRInfoComplFrame3GrilleEMETTEUR.MinWidth = 70
        colSMRInfoComplFrame3GrilleEMETTEUR.Name = "colSMRInfoComplFrame3GrilleEMETTEUR"
        colSMRInfoComplFrame3GrilleEMETTEUR.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame3GrilleEMETTEUR.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleEMETTEUR.Visible = True
        colSMRInfoComplFrame3GrilleEMETTEUR.VisibleIndex = 2
        colSMRInfoComplFrame3GrilleEMETTEUR.Width = 166
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleDESTINATAIRE
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleDESTINATAIRE.Caption = "Nom Destinataire"
        colSMRInfoComplFrame3GrilleDESTINATAIRE.FieldName = "DESTINATAIRE"
        colSMRInfoComplFrame3GrilleDESTINATAIRE.MinWidth = 70
        colSMRInfoComplFrame3GrilleDESTINATAIRE.Name = "colSMRInfoComplFrame3GrilleDESTINATAIRE"
        colSMRInfoComplFrame3GrilleDESTINATAIRE.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame3GrilleDESTINATAIRE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleDESTINATAIRE.Visible = True
        ' VisibleIndex 4 places the recipient name after the sender IBAN. The columns then read as
        ' sender name/IBAN followed by recipient name/IBAN.
        colSMRInfoComplFrame3GrilleDESTINATAIRE.VisibleIndex = 4
        colSMRInfoComplFrame3GrilleDESTINATAIRE.Width = 166
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleRIB
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleRIB.Caption = "IBAN / QXBAN Emetteur"
        colSMRInfoComplFrame3GrilleRIB.FieldName = "RIB"
        colSMRInfoComplFrame3GrilleRIB.MinWidth = 80
        colSMRInfoComplFrame3GrilleRIB.Name = "colSMRInfoComplFrame3GrilleRIB"
        colSMRInfoComplFrame3GrilleRIB.OptionsColumn.AllowEdit = False
        ' Custom sort mode routes comparisons for this column through the view's CustomColumnSort
        ' event. Because the view is declared WithEvents, a handler in the module can catch that
        ' event.
        colSMRInfoComplFrame3GrilleRIB.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSMRInfoComplFrame3GrilleRIB.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleRIB.Visible = True
        colSMRInfoComplFrame3GrilleRIB.VisibleIndex = 3
        colSMRInfoComplFrame3GrilleRIB.Width = 254
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleRIBDEST
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleRIBDEST.Caption = "IBAN / QXBAN Destinataire"
        colSMRInfoComplFrame3GrilleRIBDEST.FieldName = "RIBDEST"
        colSMRInfoComplFrame3GrilleRIBDEST.MinWidth = 80
        colSMRInfoComplFrame3GrilleRIBDEST.Name = "colSMRInfoComplFrame3GrilleRIBDEST"
        colSMRInfoComplFrame3GrilleRIBDEST.OptionsColumn.AllowEdit = False
        ' Same Custom sort routing as the sender IBAN column, so both IBAN columns are compared
        ' the same way.
        colSMRInfoComplFrame3GrilleRIBDEST.SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        colSMRInfoComplFrame3GrilleRIBDEST.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleRIBDEST.Visible = True
        colSMRInfoComplFrame3GrilleRIBDEST.VisibleIndex = 5
        colSMRInfoComplFrame3GrilleRIBDEST.Width = 254
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleNB_ECRITURES
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleNB_ECRITURES.Caption = "Nombre d'informations"
        colSMRInfoComplFrame3GrilleNB_ECRITURES.FieldName = "NB_ECRITURES"
        colSMRInfoComplFrame3GrilleNB_ECRITURES.MinWidth = 135
        colSMRInfoComplFrame3GrilleNB_ECRITURES.Name = "colSMRInfoComplFrame3GrilleNB_ECRITURES"
        colSMRInfoComplFrame3GrilleNB_ECRITURES.OptionsColumn.AllowEdit = False
        ' Integer value type, so the count sorts numerically: 10 comes after 9, not before 2 as it
        ' would in text order.
        colSMRInfoComplFrame3GrilleNB_ECRITURES.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        colSMRInfoComplFrame3GrilleNB_ECRITURES.Visible = True
        colSMRInfoComplFrame3GrilleNB_ECRITURES.VisibleIndex = 6
        colSMRInfoComplFrame3GrilleNB_ECRITURES.Width = 135
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleMONTANT
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleMONTANT.AppearanceCell.Options.UseTextOptions = True
        ' Cell and header text are both right-aligned. Amounts then line up on their last digits,
        ' and the caption sits above them.
        colSMRInfoComplFrame3GrilleMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRInfoComplFrame3GrilleMONTANT.AppearanceHeader.Options.UseTextOptions = True
        colSMRInfoComplFrame3GrilleMONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        colSMRInfoComplFrame3GrilleMONTANT.Caption = "Montant (EUR)"
        ' The "n" numeric format adds group separators and the culture's default decimal count.
        ' For example, 1234.5 shows as "1,234.50" under en-US and "1 234,50" under fr-FR.
        colSMRInfoComplFrame3GrilleMONTANT.DisplayFormat.FormatString = "n"
        colSMRInfoComplFrame3GrilleMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        colSMRInfoComplFrame3GrilleMONTANT.FieldName = "MONTANT"
        colSMRInfoComplFrame3GrilleMONTANT.MinWidth = 110
        colSMRInfoComplFrame3GrilleMONTANT.Name = "colSMRInfoComplFrame3GrilleMONTANT"
        colSMRInfoComplFrame3GrilleMONTANT.OptionsColumn.AllowEdit = False
        ' Decimal value type keeps amounts exact when sorting, instead of comparing them as text
        ' or floating-point numbers.
        colSMRInfoComplFrame3GrilleMONTANT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        colSMRInfoComplFrame3GrilleMONTANT.Visible = True
        colSMRInfoComplFrame3GrilleMONTANT.VisibleIndex = 7
        colSMRInfoComplFrame3GrilleMONTANT.Width = 165
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleTYPE_INFO
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleTYPE_INFO.AppearanceCell.Options.UseTextOptions = True
        ' Explicit left alignment for the information type text; UseTextOptions must be True for
        ' this alignment to take effect.
        colSMRInfoComplFrame3GrilleTYPE_INFO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRInfoComplFrame3GrilleTYPE_INFO.Caption = "Type d'information"
        colSMRInfoComplFrame3GrilleTYPE_INFO.FieldName = "TYPE_INFO"
        colSMRInfoComplFrame3GrilleTYPE_INFO.MinWidth = 115
        colSMRInfoComplFrame3GrilleTYPE_INFO.Name = "colSMRInfoComplFrame3GrilleTYPE_INFO"
        colSMRInfoComplFrame3GrilleTYPE_INFO.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame3GrilleTYPE_INFO.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleTYPE_INFO.Visible = True
        ' VisibleIndex 0 makes this the leftmost column, even though it is eighth in the Columns
        ' array.
        colSMRInfoComplFrame3GrilleTYPE_INFO.VisibleIndex = 0
        colSMRInfoComplFrame3GrilleTYPE_INFO.Width = 186
        '--------------------------------------------------------------------
        ' colSMRInfoComplFrame3GrilleINTEGRABLE
        '--------------------------------------------------------------------
        colSMRInfoComplFrame3GrilleINTEGRABLE.AppearanceCell.Options.UseTextOptions = True
        ' Left-aligned like TYPE_INFO; UseTextOptions must be True for the alignment to apply.
        colSMRInfoComplFrame3GrilleINTEGRABLE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        colSMRInfoComplFrame3GrilleINTEGRABLE.Caption = "Intégrable"
        colSMRInfoComplFrame3GrilleINTEGRABLE.FieldName = "INTEGRABLE"
        colSMRInfoComplFrame3GrilleINTEGRABLE.MinWidth = 115
        colSMRInfoComplFrame3GrilleINTEGRABLE.Name = "colSMRInfoComplFrame3GrilleINTEGRABLE"
        colSMRInfoComplFrame3GrilleINTEGRABLE.OptionsColumn.AllowEdit = False
        colSMRInfoComplFrame3GrilleINTEGRABLE.UnboundType = DevExpress.Data.UnboundColumnType.String
        colSMRInfoComplFrame3GrilleINTEGRABLE.Visible = True
        ' VisibleIndex 8 puts the Intégrable flag in the rightmost column.
        colSMRInfoComplFrame3GrilleINTEGRABLE.VisibleIndex = 8
        colSMRInfoComplFrame3GrilleINTEGRABLE.Width = 186
        '--------------------------------------------------------------------
        'Affichage du bas de page
        gfrmMainForm.kpFrame3_SMR9.Controls.Add(gcFrame3SMRInfoCompl)

        '--------------------------------------------------------------------
        CType(gcFrame3SMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gvFrame3SMRInfoCompl, System.ComponentModel.ISupportInitialize).EndInit()
        ' ResumeLayout(True) performs the pending layout right away, so the docked grid is sized
        ' to the panel before it is first drawn.
        gfrmMainForm.kpFrame3_SMR9.ResumeLayout(True)

    End Sub

#End Region

End Module
