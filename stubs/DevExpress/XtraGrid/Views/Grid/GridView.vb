' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: the rows and columns of a grid control
' shown in its DataGridView: one grid column for each visible column, one grid row for each row
' (a group row shows its GroupText, which CustomDrawGroupRow may change). The user's clicks,
' focus, selection, column moves and widths come back to the view (RowClick, RowCellClick,
' FocusedRowChanged, ColumnWidthChanged...). Cells are drawn through the view's appearances, its
' format conditions, RowStyle and CustomDrawCell. A cell is edited in the editor that its column's
' settings make (ColumnEdit, or CustomRowCellEdit), shown over the cell (ShowEditor) and closed
' with Enter, Tab or a move elsewhere (its value then goes to the row) or Escape. A right click
' raises ShowGridMenu; Ctrl+C copies the selected cells.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits ColumnView

        Public Event RowCellClick As RowCellClickEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event CustomDrawGroupRow As RowObjectCustomDrawEventHandler
        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event CustomRowCellEdit As CustomRowCellEditEventHandler
        Public Event ShowGridMenu As GridMenuEventHandler
        Public Event GroupRowCollapsing As RowAllowEventHandler

        Private WithEvents mOptionsView As New GridOptionsView
        Private WithEvents mGrid As DataGridView
        Private ReadOnly mAppearance As New GridViewAppearances
        Private ReadOnly mFormatConditions As New StyleFormatConditionCollection
        Private ReadOnly mDefaultEditors As New Dictionary(Of GridColumn, RepositoryItem)
        Private mRefreshing As Boolean
        Private mPending As Boolean
        Private mTopRowIndex As Integer
        Private mLastClicked As GridCell
        Private mEditor As BaseEdit
        Private mEditorHandle As Integer
        Private mEditorColumn As GridColumn
        Private mClosingEditor As Boolean
        Private ReadOnly fViewInfo As GridViewInfo

        Public Sub New()
            fViewInfo = New GridViewInfo(Me)
            AddHandler mFormatConditions.CollectionChanged, Sub(s, e) LayoutChanged()
        End Sub

        Public Sub New(ByVal grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        Protected Overrides Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New GridOptionsBehavior
        End Function

        Protected Overrides Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New GridOptionsSelection
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return mOptionsView
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return CType(MyBase.OptionsSelection, GridOptionsSelection)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return CType(MyBase.OptionsBehavior, GridOptionsBehavior)
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Appearance As GridViewAppearances
            Get
                Return mAppearance
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property FormatConditions As StyleFormatConditionCollection
            Get
                Return mFormatConditions
            End Get
        End Property

        Public Property OptionsCustomization As New GridOptionsCustomization
        Public Property OptionsMenu As New GridOptionsMenu
        Public Property OptionsLayout As New GridOptionsLayout
        ''' <summary>
        ''' OptionsNavigation, OptionsPrint, OptionsDetail, OptionsHint and AppearancePrint are only
        ''' kept here: nothing in this class reads them, whereas DevExpress acts on them for
        ''' keyboard navigation, printing, detail views and hints.
        ''' </summary>
        Public Property OptionsNavigation As New GridOptionsNavigation
        Public Property OptionsPrint As New GridOptionsPrint
        Public Property OptionsDetail As New GridOptionsDetail
        Public Property OptionsHint As New GridOptionsHint
        Public Property AppearancePrint As New GridViewPrintAppearances
        ''' <summary>
        ''' CustomizationFormBounds through HorzScrollVisibility are stored, but this class reads
        ''' none of them, so, unlike in DevExpress, a fixed RowHeight, the group panel text, the
        ''' focus rectangle style, the border style, images or scroll bar visibility change nothing
        ''' on screen.
        ''' </summary>
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupPanelText As String = ""
        Public Property NewItemRowText As String = ""
        Public Property RowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property LevelIndent As Integer = -1
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"
        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Property Images As Object
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto

        Protected Overrides ReadOnly Property IsMultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property

        ' The visible columns but those that group the view (unless ShowGroupedColumns).
        Protected Overrides ReadOnly Property ShownColumns As List(Of GridColumn)
            Get
                Return VisibleColumns.Where(Function(c) OptionsView.ShowGroupedColumns OrElse c.GroupIndex < 0).ToList()
            End Get
        End Property

        ' The editor settings of a cell: the column's, or those that CustomRowCellEdit gives.
        Protected Friend Overrides Function GetCellEditor(ByVal rowHandle As Integer, ByVal column As GridColumn) As RepositoryItem
            If CustomRowCellEditEvent Is Nothing Then Return column.ColumnEdit
            Dim e As New CustomRowCellEditEventArgs(rowHandle, column, column.ColumnEdit)
            RaiseEvent CustomRowCellEdit(Me, e)
            Return e.RepositoryItem
        End Function

        Protected Overrides Function LayoutVersion() As String
            Return OptionsLayout.LayoutVersion
        End Function

        ' With AutoExpandAllGroups, every group shows its rows.
        Protected Overrides ReadOnly Property ExpandsAllGroups As Boolean
            Get
                Return OptionsBehavior.AutoExpandAllGroups
            End Get
        End Property

        Public Sub ExpandAllGroups()
            SetAllGroupsExpanded(True)
        End Sub

        ' Collapses the groups that the code lets collapse (GroupRowCollapsing).
        Public Sub CollapseAllGroups()
            For Each h In DisplayHandles.Where(Function(x) x < 0).ToList()
                CollapseGroupRow(h)
            Next
        End Sub

        ''' <summary>
        ''' Expanding raises no GroupRowExpanding here, unlike DevExpress, where a handler may
        ''' refuse it; only collapsing can be refused, through GroupRowCollapsing.
        ''' </summary>
        Public Sub ExpandGroupRow(ByVal rowHandle As Integer)
            SetRowExpanded(rowHandle, True)
        End Sub

        Public Sub CollapseGroupRow(ByVal rowHandle As Integer)
            If Not GetRowExpanded(rowHandle) Then Return
            Dim e As New RowAllowEventArgs(rowHandle, True)
            RaiseEvent GroupRowCollapsing(Me, e)
            If e.Allow Then SetRowExpanded(rowHandle, False)
        End Sub

        ' The user opens or closes a group row.
        Private Sub ToggleGroupRow(ByVal rowHandle As Integer)
            If GetRowExpanded(rowHandle) Then CollapseGroupRow(rowHandle) Else ExpandGroupRow(rowHandle)
        End Sub

        Public Sub ClearGrouping()
            BeginUpdate()
            Try
                For Each c In GroupedColumns
                    c.UnGroup()
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Sub ClearSorting()
            BeginUpdate()
            Try
                For Each c In SortedColumns.Where(Function(x) x.GroupIndex < 0).ToList()
                    c.SortOrder = ColumnSortOrder.None
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Function GetSelectedCells() As GridCell()
            Return SelectedCellsOf().ToArray()
        End Function

        ' The columns of a row whose cells are selected.
        Public Function GetSelectedCells(ByVal rowHandle As Integer) As GridColumn()
            Return SelectedCellsOf().Where(Function(c) c.RowHandle = rowHandle).Select(Function(c) c.Column).ToArray()
        End Function

        ' Copies the selected cells as lines of tab-separated texts (headers first, if set).
        Public Sub CopyToClipboard()
            Dim cells = SelectedCellsOf()
            If cells.Count = 0 Then Return
            Dim cols = ShownColumns.Where(Function(c) cells.Any(Function(x) x.Column Is c)).ToList()
            Dim sb As New Text.StringBuilder
            If OptionsBehavior.CopyToClipboardWithColumnHeaders Then
                sb.AppendLine(String.Join(vbTab, cols.Select(Function(c) c.GetCaption())))
            End If
            For Each h In cells.Select(Function(c) c.RowHandle).Distinct()
                Dim handle = h
                sb.AppendLine(String.Join(vbTab, cols.Select(Function(c) If(cells.Any(Function(x) x.RowHandle = handle AndAlso x.Column Is c), GetRowCellDisplayText(handle, c), ""))))
            Next
            Clipboard.SetText(sb.ToString())
        End Sub

        ' What is under a point of the grid control: a column header, a cell, a row indicator.
        Public Function CalcHitInfo(ByVal pt As Point) As GridHitInfo
            ' Points are classed only as the DataGridView sees them, so the group panel, the
            ' footer, column edges and group expand buttons, which DevExpress reports, never come
            ' back from here.
            Dim g = Grid
            If g Is Nothing Then Return New GridHitInfo(pt, GridHitTest.None, XtraGrid.GridControl.InvalidRowHandle, Nothing)
            Dim hit = g.HitTest(pt.X - g.Left, pt.Y - g.Top)
            Dim col = If(hit.ColumnIndex >= 0, TryCast(g.Columns(hit.ColumnIndex).Tag, GridColumn), Nothing)
            Dim handle = If(hit.RowIndex >= 0, CInt(g.Rows(hit.RowIndex).Tag), XtraGrid.GridControl.InvalidRowHandle)
            Select Case hit.Type
                Case DataGridViewHitTestType.ColumnHeader : Return New GridHitInfo(pt, GridHitTest.Column, handle, col)
                Case DataGridViewHitTestType.Cell : Return New GridHitInfo(pt, GridHitTest.RowCell, handle, col)
                Case DataGridViewHitTestType.RowHeader : Return New GridHitInfo(pt, GridHitTest.RowIndicator, handle, Nothing)
                Case DataGridViewHitTestType.HorizontalScrollBar : Return New GridHitInfo(pt, GridHitTest.HScrollBar, handle, Nothing)
                Case DataGridViewHitTestType.VerticalScrollBar : Return New GridHitInfo(pt, GridHitTest.VScrollBar, handle, Nothing)
                Case Else : Return New GridHitInfo(pt, GridHitTest.EmptyRow, handle, Nothing)
            End Select
        End Function

        Public Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As GridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function

        Public Sub BestFitColumns()
            Dim g = Grid
            If g Is Nothing Then Return
            RefreshDisplay()
            For Each dc As DataGridViewColumn In g.Columns
                Dim w = dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
                If TypeOf dc.Tag Is GridColumn Then CType(dc.Tag, GridColumn).Width = w
            Next
        End Sub

        Friend Overrides Sub BestFitColumn(ByVal column As GridColumn)
            Dim g = Grid
            If g Is Nothing Then Return
            For Each dc As DataGridViewColumn In g.Columns
                If dc.Tag Is column Then column.Width = dc.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
            Next
        End Sub

        ' A group row as drawn: its text "Caption: value" and its looks, then as CustomDrawGroupRow
        ' leaves them.
        Protected Function GetGroupRowInfo(ByVal rowHandle As Integer) As GridGroupRowInfo
            Dim gr = GetGroup(rowHandle)
            If gr Is Nothing Then Return Nothing
            Dim valueText As String
            If gr.Value Is Nothing OrElse TypeOf gr.Value Is DBNull Then
                valueText = ""
            ElseIf gr.Column.DisplayFormat.FormatType <> FormatType.None Then
                valueText = gr.Column.DisplayFormat.GetDisplayText(gr.Value)
            ElseIf gr.Column.ColumnEdit IsNot Nothing Then
                valueText = gr.Column.ColumnEdit.GetDisplayText(gr.Value)
            Else
                valueText = Convert.ToString(gr.Value)
            End If
            ' The text is always the column caption, a colon and the value; GroupFormat and group
            ' summaries, which DevExpress writes into a group row, are not used here.
            Dim info As New GridGroupRowInfo(rowHandle, gr.Column, gr.Level, gr.Value, valueText, gr.Column.GetCaption() & ": " & valueText)
            info.Appearance.Assign(mAppearance.GroupRow)
            ' CustomDrawGroupRow gets empty bounds, and only its changes to the info are read
            ' back; a handler that paints the row itself and sets Handled, as DevExpress allows,
            ' has no effect here.
            RaiseEvent CustomDrawGroupRow(Me, New RowObjectCustomDrawEventArgs(rowHandle, info, Nothing, Rectangle.Empty))
            Return info
        End Function

#Region "Rows on screen"
        ' The visible index of the first row on screen; setting it scrolls the grid.
        Public Property TopRowIndex As Integer
            Get
                Dim g = Grid
                If g Is Nothing OrElse g.Rows.Count = 0 OrElse g.FirstDisplayedScrollingRowIndex < 0 Then Return mTopRowIndex
                Return g.FirstDisplayedScrollingRowIndex
            End Get
            Set(ByVal value As Integer)
                mTopRowIndex = Math.Max(0, Math.Min(value, RowCount - 1))
                Dim g = Grid
                If g IsNot Nothing AndAlso mTopRowIndex >= 0 AndAlso mTopRowIndex < g.Rows.Count Then
                    Try
                        g.FirstDisplayedScrollingRowIndex = mTopRowIndex
                    Catch ex As InvalidOperationException
                    End Try
                End If
            End Set
        End Property

        ' Whether a row is on screen, wholly or in part.
        Public Function IsRowVisible(ByVal rowHandle As Integer) As RowVisibleState
            Dim g = Grid
            Dim i = GetVisibleIndex(rowHandle)
            If g Is Nothing OrElse i < 0 OrElse i >= g.Rows.Count OrElse Not g.IsHandleCreated Then Return RowVisibleState.Hidden
            Dim r = g.GetRowDisplayRectangle(i, False)
            If r.Height = 0 Then Return RowVisibleState.Hidden
            Return If(r.Height < g.Rows(i).Height, RowVisibleState.Partially, RowVisibleState.Visible)
        End Function

        Public Sub MakeRowVisible(ByVal rowHandle As Integer)
            If IsRowVisible(rowHandle) <> RowVisibleState.Visible Then
                Dim i = GetVisibleIndex(rowHandle)
                If i >= 0 Then TopRowIndex = i
            End If
        End Sub
#End Region

#Region "The Windows Forms grid"
        Friend Overrides Sub Attach(ByVal grid As DataGridView)
            mGrid = grid
            RefreshDisplay()
        End Sub

        Friend Overrides Sub Detach(ByVal grid As DataGridView)
            If mGrid Is grid Then
                HideEditor()
                mGrid = Nothing
            End If
        End Sub

        ' Shows the data again: at once when the grid is not on screen, else once the current
        ' event is over, so that many changes show once.
        Protected Overrides Sub RequestRefresh()
            Dim g = Grid
            If g Is Nothing Then Return
            If Not g.IsHandleCreated Then
                mPending = True
            ElseIf Not mPending Then
                mPending = True
                g.BeginInvoke(New Action(AddressOf RefreshDisplay))
            End If
        End Sub

        Private Function CanEdit(ByVal c As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function

        ' A check box column: its editor settings are a check editor's, or it holds Booleans.
        Private Function IsCheckColumn(ByVal c As GridColumn) As Boolean
            If c.ColumnEdit IsNot Nothing Then Return TypeOf c.ColumnEdit Is RepositoryItemCheckEdit
            Return c.ColumnType Is GetType(Boolean)
        End Function

        ' Whether a cell shows as checked.
        Private Function IsChecked(ByVal h As Integer, ByVal c As GridColumn) As Boolean
            Dim v = GetRowCellValue(h, c)
            Dim chk = TryCast(c.ColumnEdit, RepositoryItemCheckEdit)
            If chk IsNot Nothing Then Return Object.Equals(v, chk.ValueChecked) OrElse (TypeOf v Is Boolean AndAlso TypeOf chk.ValueChecked Is Boolean AndAlso CBool(v) = CBool(chk.ValueChecked))
            Return TypeOf v Is Boolean AndAlso CBool(v)
        End Function

        Private Shared Function AlignmentOf(ByVal a As AppearanceObject, ByVal fallback As DataGridViewContentAlignment) As DataGridViewContentAlignment
            If Not a.Options.UseTextOptions Then Return fallback
            Dim col = If(a.TextOptions.HAlignment = HorzAlignment.Center, 1, If(a.TextOptions.HAlignment = HorzAlignment.Far, 2, 0))
            Dim row = If(a.TextOptions.VAlignment = VertAlignment.Top, 0, If(a.TextOptions.VAlignment = VertAlignment.Bottom, 2, 1))
            Return CType(1 << (row * 4 + col), DataGridViewContentAlignment)
        End Function

        Friend Overrides Sub RefreshDisplay()
            mPending = False
            Dim g = Grid
            If g Is Nothing OrElse InitCount > 0 Then Return
            If mEditor IsNot Nothing Then CloseEditor()
            Dim shown = DisplayHandles
            Dim firstShown = g.FirstDisplayedScrollingRowIndex
            mRefreshing = True
            g.SuspendLayout()
            Try
                Dim cols = ShownColumns
                g.Rows.Clear()
                g.Columns.Clear()
                g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.ReadOnly = True
                g.EditMode = DataGridViewEditMode.EditProgrammatically
                g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
                g.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
                g.MultiSelect = OptionsSelection.MultiSelect
                ' CheckBoxRowSelect is taken as plain full-row selection here: no check box column
                ' is shown, unlike DevExpress.
                g.SelectionMode = If(OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect,
                                     DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                g.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
                g.CellBorderStyle = If(OptionsView.ShowHorzLines, If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.Single, DataGridViewCellBorderStyle.SingleHorizontal),
                                       If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.SingleVertical, DataGridViewCellBorderStyle.None))
                If mAppearance.Row.Options.UseFont OrElse mAppearance.Row.Font IsNot Control.DefaultFont Then g.DefaultCellStyle.Font = mAppearance.Row.Font
                ' Only SelectedRow's colours mark selected cells here; DevExpress's FocusedRow,
                ' FocusedCell and HideSelectionRow appearances are not applied.
                If Not mAppearance.SelectedRow.BackColor.IsEmpty Then g.DefaultCellStyle.SelectionBackColor = mAppearance.SelectedRow.BackColor
                If Not mAppearance.SelectedRow.ForeColor.IsEmpty Then g.DefaultCellStyle.SelectionForeColor = mAppearance.SelectedRow.ForeColor
                If Not mAppearance.Empty.BackColor.IsEmpty Then g.BackgroundColor = mAppearance.Empty.BackColor
                For Each c In cols
                    Dim dc As DataGridViewColumn
                    If IsCheckColumn(c) Then
                        dc = New DataGridViewCheckBoxColumn
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.HeaderText = If(c.OptionsColumn.ShowCaption, c.GetCaption(), "")
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.Width = Math.Max(c.Width, 5)
                    dc.MinimumWidth = Math.Max(2, Math.Min(c.MinWidth, dc.Width))
                    dc.FillWeight = Math.Max(c.Width, 1)
                    dc.ReadOnly = True
                    dc.Resizable = If(c.OptionsColumn.AllowSize AndAlso Not c.OptionsColumn.FixedWidth, DataGridViewTriState.True, DataGridViewTriState.False)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.Tag = c
                    dc.DefaultCellStyle.Alignment = AlignmentOf(c.AppearanceCell, DataGridViewContentAlignment.MiddleLeft)
                    dc.HeaderCell.Style.Alignment = AlignmentOf(c.AppearanceHeader, DataGridViewContentAlignment.MiddleLeft)
                    If c.AppearanceCell.Options.UseFont Then dc.DefaultCellStyle.Font = c.AppearanceCell.Font
                    If Not c.AppearanceCell.ForeColor.IsEmpty Then dc.DefaultCellStyle.ForeColor = c.AppearanceCell.ForeColor
                    If Not c.AppearanceCell.BackColor.IsEmpty Then dc.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
                    If c.ToolTip <> "" Then dc.ToolTipText = c.ToolTip
                    If OptionsView.RowAutoHeight Then dc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    g.Columns.Add(dc)
                    Dim order = c.SortOrder
                    If order <> ColumnSortOrder.None Then dc.HeaderCell.SortGlyphDirection = If(order = ColumnSortOrder.Ascending, SortOrder.Ascending, SortOrder.Descending)
                Next
                If cols.Count > 0 Then
                    Dim rows As New List(Of DataGridViewRow)
                    For Each h In shown
                        Dim r As New DataGridViewRow
                        r.CreateCells(g)
                        If h >= 0 Then
                            For i = 0 To cols.Count - 1
                                If TypeOf g.Columns(i) Is DataGridViewCheckBoxColumn Then
                                    r.Cells(i).Value = IsChecked(h, cols(i))
                                Else
                                    r.Cells(i).Value = GetRowCellDisplayText(h, cols(i))
                                End If
                            Next
                        Else
                            If TypeOf r.Cells(0) Is DataGridViewCheckBoxCell Then
                                r.Cells(0) = New DataGridViewTextBoxCell
                            End If
                            Dim info = GetGroupRowInfo(h)
                            ' A group row's text sits in its first cell only, after a ▾ or ▸ mark,
                            ' and its other cells stay empty, while DevExpress draws the text
                            ' across the whole row with an expand button.
                            r.Cells(0).Value = If(GetRowExpanded(h), "▾ ", "▸ ") & info.GroupText
                            r.DefaultCellStyle.BackColor = If(info.Appearance.BackColor.IsEmpty, SystemColors.Control, info.Appearance.BackColor)
                            If Not info.Appearance.ForeColor.IsEmpty Then r.DefaultCellStyle.ForeColor = info.Appearance.ForeColor
                            If info.Appearance.Options.UseFont Then r.DefaultCellStyle.Font = info.Appearance.Font
                            r.DefaultCellStyle.WrapMode = DataGridViewTriState.False
                        End If
                        r.Tag = h
                        rows.Add(r)
                    Next
                    g.Rows.AddRange(rows.ToArray())
                    ' The focus, then the selection, as the view holds them.
                    Dim fi = shown.IndexOf(FocusedRowHandle)
                    If fi >= 0 Then
                        Dim ci = Math.Max(0, cols.IndexOf(FocusedColumn))
                        Try
                            g.CurrentCell = g.Rows(fi).Cells(ci)
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                    If firstShown > 0 AndAlso firstShown < g.Rows.Count Then g.FirstDisplayedScrollingRowIndex = firstShown
                    g.ClearSelection()
                    Dim selected = GetSelectedRows()
                    For i = 0 To shown.Count - 1
                        Dim h = shown(i)
                        If g.SelectionMode = DataGridViewSelectionMode.CellSelect Then
                            For j = 0 To cols.Count - 1
                                If IsCellSelectedInModel(h, cols(j)) OrElse IsSelectedInModel(h) OrElse (j = Math.Max(0, cols.IndexOf(FocusedColumn)) AndAlso h = FocusedRowHandle AndAlso selected.Contains(h)) Then g.Rows(i).Cells(j).Selected = True
                            Next
                        ElseIf selected.Contains(h) Then
                            g.Rows(i).Selected = True
                        End If
                    Next
                End If
            Finally
                g.ResumeLayout()
                mRefreshing = False
            End Try
        End Sub

        Private Function HandleOfGridRow(ByVal rowIndex As Integer) As Integer
            If mGrid Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= mGrid.Rows.Count Then Return XtraGrid.GridControl.InvalidRowHandle
            Return CInt(mGrid.Rows(rowIndex).Tag)
        End Function

        ' The looks of a cell as drawn: the rows' appearances, the format conditions, RowStyle,
        ' then CustomDrawCell (which may also change its text).
        Private Sub mGrid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles mGrid.CellFormatting
            If mRefreshing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            ' A grid row whose data row the view no longer holds (its list changed before the
            ' grid was drawn again) is not the code's to draw.
            If h < 0 OrElse col Is Nothing OrElse Not IsDataRow(h) Then Return
            Dim look As New AppearanceObject
            MergeInto(look, mAppearance.Row)
            ' The grid's rows are the rows shown, in order: the grid row's place is the visible index.
            If OptionsView.EnableAppearanceEvenRow AndAlso e.RowIndex Mod 2 = 0 Then MergeInto(look, mAppearance.EvenRow)
            If OptionsView.EnableAppearanceOddRow AndAlso e.RowIndex Mod 2 = 1 Then MergeInto(look, mAppearance.OddRow)
            For Each fc In mFormatConditions
                ' A condition with no Column is passed over here; in DevExpress such a condition,
                ' an expression one for example, can still apply to the row.
                If fc.Column IsNot Nothing AndAlso (fc.ApplyToRow OrElse fc.Column Is col) AndAlso fc.CheckValue(GetRowCellValue(h, fc.Column)) Then MergeInto(look, fc.Appearance)
            Next
            Dim rs As RowStyleEventArgs = Nothing
            If RowStyleEvent IsNot Nothing Then
                Dim selected = If(IsMultiSelect, IsSelectedInModel(h), h = FocusedRowHandle)
                Dim state = If(h = FocusedRowHandle, GridRowCellState.Focused, GridRowCellState.Default) Or If(selected, GridRowCellState.Selected, GridRowCellState.Default)
                rs = New RowStyleEventArgs(h, look, state)
                RaiseEvent RowStyle(Me, rs)
            End If
            MergeInto(look, col.AppearanceCell)
            Dim text = If(TypeOf e.Value Is String, CStr(e.Value), Nothing)
            If CustomDrawCellEvent IsNot Nothing Then
                ' CustomDrawCell is raised while the cell is formatted, not painted: only a
                ' changed DisplayText and the appearance are taken, so a handler that draws the
                ' cell itself and sets Handled, as DevExpress allows, has no effect here.
                Dim cd As New RowCellCustomDrawEventArgs(h, col, GetRowCellValue(h, col), text, look, Nothing, mGrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False))
                RaiseEvent CustomDrawCell(Me, cd)
                If text IsNot Nothing AndAlso cd.DisplayText <> text Then
                    e.Value = cd.DisplayText
                    e.FormattingApplied = True
                End If
            End If
            Dim high = rs IsNot Nothing AndAlso rs.HighPriority
            If Not look.BackColor.IsEmpty AndAlso look.BackColor <> Color.Transparent Then
                e.CellStyle.BackColor = look.BackColor
                If high Then e.CellStyle.SelectionBackColor = look.BackColor
            End If
            If Not look.ForeColor.IsEmpty Then
                e.CellStyle.ForeColor = look.ForeColor
                If high OrElse (Not OptionsSelection.EnableAppearanceFocusedRow) Then e.CellStyle.SelectionForeColor = look.ForeColor
            End If
            If look.Options.UseFont Then e.CellStyle.Font = look.Font
        End Sub

        ' Copies the values set in an appearance over another.
        Private Shared Sub MergeInto(ByVal target As AppearanceObject, ByVal source As AppearanceObject)
            If source Is Nothing Then Return
            If Not source.BackColor.IsEmpty Then target.BackColor = source.BackColor
            If Not source.ForeColor.IsEmpty Then target.ForeColor = source.ForeColor
            If source.Options.UseFont Then target.Font = source.Font
        End Sub

        ' An image combo box cell shows the image of its item.
        Private Sub mGrid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles mGrid.CellPainting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If h < 0 OrElse col Is Nothing Then Return
            Dim icb = TryCast(GetCellEditor(h, col), RepositoryItemImageComboBox)
            If icb Is Nothing Then Return
            Dim img = icb.GetImage(GetRowCellValue(h, col))
            If img Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim x = If(icb.GlyphAlignment = HorzAlignment.Center AndAlso String.IsNullOrEmpty(CStr(e.FormattedValue)), e.CellBounds.X + (e.CellBounds.Width - img.Width) \ 2, e.CellBounds.X + 2)
            e.Graphics.DrawImage(img, x, e.CellBounds.Y + Math.Max(0, (e.CellBounds.Height - img.Height) \ 2), img.Width, img.Height)
            e.Handled = True
        End Sub

        Private Sub mGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.CurrentCellChanged
            If mRefreshing OrElse mGrid.CurrentCell Is Nothing Then Return
            If mEditor IsNot Nothing Then CloseEditor()
            Dim col = TryCast(mGrid.Columns(mGrid.CurrentCell.ColumnIndex).Tag, GridColumn)
            ' A row that may not be left keeps the focus: the grid shows it again.
            If Not SetFocusedRow(HandleOfGridRow(mGrid.CurrentCell.RowIndex)) Then
                RequestRefresh()
                Return
            End If
            If col IsNot Nothing Then MyBase.FocusedColumn = col
        End Sub

        Private Sub mGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.SelectionChanged
            If mRefreshing Then Return
            Dim rows As New List(Of Integer)
            Dim cells As New List(Of GridCell)
            If mGrid.SelectionMode = DataGridViewSelectionMode.CellSelect Then
                For Each c As DataGridViewCell In mGrid.SelectedCells
                    Dim col = TryCast(mGrid.Columns(c.ColumnIndex).Tag, GridColumn)
                    If col IsNot Nothing Then cells.Add(New GridCell(HandleOfGridRow(c.RowIndex), col))
                Next
            Else
                For Each r As DataGridViewRow In mGrid.SelectedRows
                    rows.Add(HandleOfGridRow(r.Index))
                Next
            End If
            SetSelectionFromGrid(rows, cells)
        End Sub

        ' A right button press focuses the row under it, as a left one does.
        Private Sub mGrid_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.CellMouseDown
            If e.Button <> MouseButtons.Right OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            If h <> FocusedRowHandle AndAlso Not IsRowSelected(h) Then
                Try
                    mGrid.CurrentCell = mGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        Private Sub mGrid_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.CellMouseClick
            If e.RowIndex < 0 Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            Dim rowRect = mGrid.GetRowDisplayRectangle(e.RowIndex, False)
            If e.ColumnIndex < 0 Then
                Dim rm As New MouseEventArgs(e.Button, e.Clicks, e.X, rowRect.Y + e.Y, e.Delta)
                RaiseEvent RowClick(Me, New RowClickEventArgs(rm, h))
                Return
            End If
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim r = mGrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            Dim m As New MouseEventArgs(e.Button, e.Clicks, r.X + e.X + mGrid.Left, r.Y + e.Y + mGrid.Top, e.Delta)
            Dim cellClick As New RowCellClickEventArgs(m, h, col)
            RaiseEvent RowCellClick(Me, cellClick)
            Dim rowClick As New RowClickEventArgs(m, h)
            RaiseEvent RowClick(Me, rowClick)
            If cellClick.Handled OrElse rowClick.Handled OrElse e.Button <> MouseButtons.Left OrElse h < 0 OrElse col Is Nothing Then Return
            ' The editor shows on a click on the focused cell, or at once for a check box, a
            ' button editor, or when EditorShowMode asks for it.
            Dim again = mLastClicked IsNot Nothing AndAlso mLastClicked.RowHandle = h AndAlso mLastClicked.Column Is col
            mLastClicked = New GridCell(h, col)
            Dim item = GetCellEditor(h, col)
            ' EditorShowMode MouseDown, MouseUp and Click all open the editor here only once the
            ' click is over, whereas DevExpress opens it at the button press for MouseDown.
            Dim atOnce = IsCheckColumn(col) OrElse TypeOf item Is RepositoryItemButtonEdit AndAlso Not TypeOf item Is RepositoryItemPopupBase AndAlso Not TypeOf item Is RepositoryItemBaseSpinEdit _
                         OrElse OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown OrElse OptionsBehavior.EditorShowMode = EditorShowMode.MouseUp _
                         OrElse OptionsBehavior.EditorShowMode = EditorShowMode.Click
            If (again OrElse atOnce) AndAlso h = FocusedRowHandle Then
                If item IsNot Nothing AndAlso CanEdit(col) Then item.RaiseClick(item, EventArgs.Empty)
                ShowEditor()
                If mEditor IsNot Nothing Then
                    Dim chk = TryCast(mEditor, CheckEdit)
                    If chk IsNot Nothing Then
                        chk.Toggle()
                        CloseEditor()
                    End If
                End If
            End If
        End Sub

        Private Sub mGrid_RowHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.RowHeaderMouseClick
            If e.RowIndex < 0 Then Return
            Dim r = mGrid.GetRowDisplayRectangle(e.RowIndex, False)
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, e.X, r.Y + e.Y, e.Delta), HandleOfGridRow(e.RowIndex)))
        End Sub

        ' A right click asks for the context menu of the place clicked; it shows if allowed and
        ' not empty.
        Private Sub mGrid_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mGrid.MouseUp
            If e.Button <> MouseButtons.Right Then Return
            Dim pt As New Point(e.X + mGrid.Left, e.Y + mGrid.Top)
            Dim hit = CalcHitInfo(pt)
            Dim kind As GridMenuType
            Select Case hit.HitTest
                Case GridHitTest.Column, GridHitTest.ColumnEdge : kind = GridMenuType.Column
                Case GridHitTest.RowCell, GridHitTest.Row, GridHitTest.RowIndicator : kind = If(hit.InGroupRow, GridMenuType.Group, GridMenuType.Row)
                Case GridHitTest.GroupPanel : kind = GridMenuType.Group
                Case Else : kind = GridMenuType.User
            End Select
            Dim menu As New GridViewMenu(Me)
            If kind = GridMenuType.Column AndAlso OptionsMenu.EnableColumnMenu AndAlso hit.Column IsNot Nothing Then AddColumnMenuItems(menu, hit.Column)
            Dim args As New GridMenuEventArgs(kind, menu, hit, True)
            RaiseEvent ShowGridMenu(Me, args)
            If args.Allow AndAlso args.Menu IsNot Nothing AndAlso args.Menu.Items.Count > 0 Then args.Menu.Show(Nothing, mGrid, e.Location)
        End Sub

        ' The column menu: sort the column either way, or not.
        Private Sub AddColumnMenuItems(ByVal menu As GridViewMenu, ByVal column As GridColumn)
            If Not OptionsCustomization.AllowSort OrElse column.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            ' The column menu holds only these three sort items; DevExpress's column menu also
            ' offers grouping, best fit, the column chooser and filtering.
            menu.Items.Add(New DevExpress.Utils.Menu.DXMenuItem("Tri croissant", Sub(s, e) column.SortOrder = ColumnSortOrder.Ascending))
            menu.Items.Add(New DevExpress.Utils.Menu.DXMenuItem("Tri décroissant", Sub(s, e) column.SortOrder = ColumnSortOrder.Descending))
            menu.Items.Add(New DevExpress.Utils.Menu.DXMenuItem("Effacer le tri", Sub(s, e) column.SortOrder = ColumnSortOrder.None))
        End Sub

        ' A click on a header sorts by that column (again: the other way), the groups kept.
        Private Sub mGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.ColumnHeaderMouseClick
            If e.Button <> MouseButtons.Left OrElse Not OptionsCustomization.AllowSort Then Return
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing OrElse col.OptionsColumn.AllowSort = DefaultBoolean.False OrElse col.GroupIndex >= 0 Then Return
            Dim order = If(col.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            BeginUpdate()
            Try
                ' Every other sort outside the groups is dropped, whatever keys are held;
                ' DevExpress keeps them and adds this column to the sort when Shift is held.
                For Each other In SortInfo.Skip(GroupCount).Select(Function(s) s.Column).ToList()
                    If other IsNot col Then SortInfo.Remove(other)
                Next
                col.SortOrder = order
            Finally
                EndUpdate()
            End Try
        End Sub

        ' The user's new width of a column.
        Private Sub mGrid_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles mGrid.ColumnWidthChanged
            If mRefreshing Then Return
            Dim col = TryCast(e.Column.Tag, GridColumn)
            If col Is Nothing OrElse col.Width = e.Column.Width Then Return
            col.SetWidthFromGrid(e.Column.Width)
            ' Only the user's resizing is reported, not the grid's own fitting.
            If Control.MouseButtons = MouseButtons.Left Then RaiseColumnWidthChanged(col)
        End Sub

        ' The user moved a column: the visible columns take the grid's order.
        Private Sub mGrid_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs) Handles mGrid.ColumnDisplayIndexChanged
            If mRefreshing OrElse mMovingColumns Then Return
            Dim col = TryCast(e.Column.Tag, GridColumn)
            If col Is Nothing Then Return
            mGrid.BeginInvoke(New Action(Sub() ColumnsMovedInGrid(col)))
        End Sub

        Private mMovingColumns As Boolean

        Private Sub ColumnsMovedInGrid(ByVal moved As GridColumn)
            If mGrid Is Nothing Then Return
            mMovingColumns = True
            Try
                Dim order = mGrid.Columns.Cast(Of DataGridViewColumn)().OrderBy(Function(c) c.DisplayIndex).Select(Function(c) TryCast(c.Tag, GridColumn)).Where(Function(c) c IsNot Nothing).ToList()
                BeginUpdate()
                Try
                    Dim grouped = VisibleColumns.Where(Function(c) Not order.Contains(c)).ToList()
                    Dim i = 0
                    For Each c In order.Concat(grouped)
                        c.mVisibleIndex = i
                        i += 1
                    Next
                Finally
                    EndUpdate()
                End Try
            Finally
                mMovingColumns = False
            End Try
            RaiseColumnPositionChanged(moved)
        End Sub

        Private Sub mGrid_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles mGrid.Scroll
            If mEditor IsNot Nothing Then CloseEditor()
        End Sub

        ' A double click on a group row opens or closes it.
        Protected Friend Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            Dim m = TryCast(e, MouseEventArgs)
            If m Is Nothing Then Return
            Dim hit = CalcHitInfo(m.Location)
            If hit.InGroupRow Then ToggleGroupRow(hit.RowHandle)
        End Sub

        ' Ctrl+C copies the selected cells, once the KeyDown handlers let it; F2 shows the focused
        ' cell's editor; Right and Left (+ and -) open and close a focused group row.
        Protected Friend Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If IsGroupRow(FocusedRowHandle) AndAlso (e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Add OrElse e.KeyCode = Keys.Left OrElse e.KeyCode = Keys.Subtract) Then
                If e.KeyCode = Keys.Right OrElse e.KeyCode = Keys.Add Then ExpandGroupRow(FocusedRowHandle) Else CollapseGroupRow(FocusedRowHandle)
                e.Handled = True
            ElseIf e.Control AndAlso e.KeyCode = Keys.C Then
                CopyToClipboard()
                e.Handled = True
            ElseIf e.KeyCode = Keys.F2 AndAlso Not e.Control AndAlso Not e.Alt Then
                ShowEditor()
                e.Handled = mEditor IsNot Nothing
            End If
        End Sub

        ' A character typed on a cell starts its editor with it.
        Protected Friend Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse mEditor IsNot Nothing Then Return
            ShowEditor()
            Dim te = TryCast(mEditor, TextEdit)
            Dim be = TryCast(mEditor, ButtonEdit)
            If te IsNot Nothing AndAlso Not te.Properties.ReadOnly AndAlso (be Is Nothing OrElse be.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard) Then
                te.MaskBox.Text = e.KeyChar.ToString()
                te.MaskBox.SelectionStart = te.MaskBox.Text.Length
                e.Handled = True
            End If
        End Sub

        Private Sub mOptionsView_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mOptionsView.Changed
            LayoutChanged()
        End Sub
#End Region

#Region "Cell editors"
        ' The editor shown over the focused cell; Nothing when no cell is edited.
        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return mEditor
            End Get
        End Property

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return mEditor IsNot Nothing
            End Get
        End Property

        ' The value in the editor of the focused cell.
        Public Property EditingValue As Object
            Get
                Return If(mEditor Is Nothing, Nothing, mEditor.EditValue)
            End Get
            Set(ByVal value As Object)
                If mEditor IsNot Nothing Then mEditor.EditValue = value
            End Set
        End Property

        ' The settings of the editor of a cell: its own, or those of the column's type.
        Private Function EditorSettingsOf(ByVal h As Integer, ByVal col As GridColumn) As RepositoryItem
            Dim item = GetCellEditor(h, col)
            If item IsNot Nothing Then Return item
            If Not mDefaultEditors.TryGetValue(col, item) Then
                Dim t = col.ColumnType
                If t Is GetType(Boolean) Then
                    item = New RepositoryItemCheckEdit
                ElseIf t Is GetType(Date) Then
                    item = New RepositoryItemDateEdit
                Else
                    item = New RepositoryItemTextEdit
                End If
                mDefaultEditors(col) = item
            End If
            item.DisplayFormat.Assign(col.DisplayFormat)
            Return item
        End Function

        ' Shows the editor of the focused cell over it, with the cell's value.
        Public Sub ShowEditor()
            Dim g = Grid
            If mEditor IsNot Nothing OrElse g Is Nothing OrElse Not g.IsHandleCreated Then Return
            Dim h = FocusedRowHandle
            Dim col = If(FocusedColumn, ShownColumns.FirstOrDefault())
            If Not IsDataRow(h) OrElse col Is Nothing OrElse Not CanEdit(col) Then Return
            Dim ri = DisplayHandles.IndexOf(h)
            Dim ci = -1
            For i = 0 To g.Columns.Count - 1
                If g.Columns(i).Tag Is col Then ci = i
            Next
            If ri < 0 OrElse ri >= g.Rows.Count OrElse ci < 0 Then Return
            Dim item = EditorSettingsOf(h, col)
            If Not RaiseShowingEditor() Then Return
            Dim r = g.GetCellDisplayRectangle(ci, ri, False)
            If r.Width = 0 OrElse r.Height = 0 Then
                Try
                    g.FirstDisplayedScrollingRowIndex = ri
                Catch ex As InvalidOperationException
                End Try
                r = g.GetCellDisplayRectangle(ci, ri, False)
            End If
            Dim ed = item.CreateEditor()
            ed.AttachProperties(item)
            Dim v = GetRowCellValue(h, col)
            ed.EditValue = If(TypeOf v Is DBNull, Nothing, v)
            ed.IsModified = False
            ed.Bounds = r
            mEditor = ed
            mEditorHandle = h
            mEditorColumn = col
            AddHandler ed.KeyDown, AddressOf Editor_KeyDown
            AddHandler ed.Leave, AddressOf Editor_Leave
            Dim popup = TryCast(ed, PopupBaseEdit)
            If popup IsNot Nothing Then AddHandler popup.Closed, AddressOf Editor_PopupClosed
            g.Controls.Add(ed)
            ed.BringToFront()
            ed.Focus()
            item.RaiseEnter(ed, EventArgs.Empty)
            RaiseShownEditor()
        End Sub

        ' The editor shows at a mouse click, as on its cell.
        Public Sub ShowEditorByMouse()
            ' This only shows the editor; unlike DevExpress, it does not pass the mouse click on
            ' to the new editor.
            ShowEditor()
        End Sub

        ' Puts the editor's value in the cell: CellValueChanging, then the row gets it
        ' (CellValueChanged).
        Public Function PostEditor() As Boolean
            If mEditor Is Nothing Then Return True
            Dim value = mEditor.EditValue
            Dim modified = mEditor.IsModified
            ' A text typed in a look-up editor that no row shows: the code may add the row
            ' (ProcessNewValue), which the value then takes.
            Dim lookup = TryCast(mEditor.Properties, RepositoryItemLookUpEditBase)
            Dim typedIn = TryCast(mEditor, TextEdit)
            If lookup IsNot Nothing AndAlso typedIn IsNot Nothing AndAlso typedIn.Text <> "" AndAlso
               typedIn.Text <> lookup.GetDisplayText(value) AndAlso lookup.GetKeyValueByDisplayText(typedIn.Text) Is Nothing Then
                Dim pe = lookup.RaiseProcessNewValue(mEditor, typedIn.Text)
                If pe.Handled Then
                    Dim key = lookup.GetKeyValueByDisplayText(typedIn.Text)
                    If key IsNot Nothing Then
                        value = key
                        modified = True
                    End If
                End If
            End If
            ' No ValidatingEditor or ValidateEditor is raised, and every path returns True here,
            ' whereas DevExpress validates the value first and returns False when it is refused.
            If Not modified Then Return True
            mEditor.IsModified = False
            RaiseCellValueChanging(New CellValueChangedEventArgs(mEditorHandle, mEditorColumn, value))
            MarkRowModified(mEditorHandle)
            SetRowCellValue(mEditorHandle, mEditorColumn, value)
            Return True
        End Function

        ' Posts the editor's value and closes it.
        Public Sub CloseEditor()
            If mEditor Is Nothing OrElse mClosingEditor Then Return
            PostEditor()
            HideEditor()
        End Sub

        ' Closes the editor, its value not taken.
        Public Sub HideEditor()
            If mEditor Is Nothing OrElse mClosingEditor Then Return
            mClosingEditor = True
            Dim ed = mEditor
            Try
                mEditor = Nothing
                RemoveHandler ed.KeyDown, AddressOf Editor_KeyDown
                RemoveHandler ed.Leave, AddressOf Editor_Leave
                Dim popup = TryCast(ed, PopupBaseEdit)
                If popup IsNot Nothing Then
                    RemoveHandler popup.Closed, AddressOf Editor_PopupClosed
                    popup.CancelPopup()
                End If
                ed.Properties.RaiseLeave(ed, EventArgs.Empty)
                Dim refocus = ed.ContainsFocus AndAlso mGrid IsNot Nothing
                If ed.Parent IsNot Nothing Then ed.Parent.Controls.Remove(ed)
                ed.DetachProperties()
                ' The editor may be in one of its own events: it goes once they are over.
                If mGrid IsNot Nothing AndAlso mGrid.IsHandleCreated Then
                    mGrid.BeginInvoke(New Action(AddressOf ed.Dispose))
                Else
                    ed.Dispose()
                End If
                If refocus Then mGrid.Focus()
            Finally
                mClosingEditor = False
            End Try
            RaiseHiddenEditor()
            RequestRefresh()
        End Sub

        Public Overrides Sub UpdateCurrentRow()
            CloseEditor()
            MyBase.UpdateCurrentRow()
        End Sub

        ''' <summary>
        ''' This does nothing here; in DevExpress it ends the incremental search in progress.
        ''' </summary>
        Public Sub StopIncrementalSearch()
        End Sub

        Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Dim popup = TryCast(sender, PopupBaseEdit)
            If popup IsNot Nothing AndAlso popup.IsPopupOpen Then Return
            Select Case e.KeyCode
                Case Keys.Escape
                    HideEditor()
                    e.Handled = True
                ' Enter and Tab only close the editor here, and
                ' OptionsNavigation.EnterMoveNextColumn and UseTabKey are not read, while
                ' DevExpress can move the focus to the next cell.
                Case Keys.Enter
                    If TypeOf sender Is MemoEdit AndAlso Not e.Control Then Return
                    CloseEditor()
                    e.Handled = True
                Case Keys.Tab
                    CloseEditor()
                    e.Handled = True
            End Select
        End Sub

        ' The editor closes when the focus goes elsewhere (not into its own drop-down).
        Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
            Dim popup = TryCast(sender, PopupBaseEdit)
            If popup IsNot Nothing AndAlso popup.IsPopupOpen Then Return
            If mGrid IsNot Nothing Then mGrid.BeginInvoke(New Action(Sub() If mEditor Is sender AndAlso Not mEditor.ContainsFocus Then CloseEditor()))
        End Sub

        Private Sub Editor_PopupClosed(ByVal sender As Object, ByVal e As EventArgs)
            If mEditor Is sender Then mEditor.Focus()
        End Sub
#End Region
    End Class
End Namespace
