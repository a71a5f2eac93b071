' Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: the rows and columns of a grid control
' shown in its DataGridView: one grid column for each visible column, one grid row for each row
' (a group row shows its GroupText, which CustomDrawGroupRow may change). The user's clicks,
' focus, selection and cell edits come back to the view (RowCellClick, FocusedRowChanged,
' ShowingEditor, HiddenEditor, the data list's values); Ctrl+C copies the selected cells.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridView
        Inherits ColumnView

        Public Event RowCellClick As RowCellClickEventHandler
        Public Event CustomDrawGroupRow As RowObjectCustomDrawEventHandler

        Private WithEvents mOptionsView As New GridOptionsView
        Private WithEvents mOptionsSelection As New GridOptionsSelection
        Private WithEvents mOptionsBehavior As New GridOptionsBehavior
        Private WithEvents mGrid As DataGridView
        Private mRefreshing As Boolean
        Private mPending As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal grid As GridControl)
            GridControl = grid
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return mOptionsView
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return mOptionsSelection
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return mOptionsBehavior
            End Get
        End Property

        Public Property OptionsCustomization As New GridOptionsCustomization
        Public Property OptionsMenu As New GridOptionsMenu
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupPanelText As String = ""
        Public Property RowHeight As Integer = -1
        Public Property IndicatorWidth As Integer = -1
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"

        Protected Overrides ReadOnly Property IsMultiSelect As Boolean
            Get
                Return mOptionsSelection.MultiSelect
            End Get
        End Property

        ' The visible columns but those that group the view (unless ShowGroupedColumns).
        Protected Overrides ReadOnly Property ShownColumns As List(Of GridColumn)
            Get
                Return VisibleColumns.Where(Function(c) OptionsView.ShowGroupedColumns OrElse c.GroupIndex < 0).ToList()
            End Get
        End Property

        Public Sub ExpandAllGroups()
            DataChanged(False)
        End Sub

        Public Sub CollapseAllGroups()
        End Sub

        Public Function GetSelectedCells() As GridCell()
            Return SelectedCellsOf().ToArray()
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

        ' The text of a group row: "Caption: value", then as CustomDrawGroupRow leaves it.
        Protected Function GetGroupRowText(ByVal rowHandle As Integer) As String
            Dim gr = GetGroup(rowHandle)
            If gr Is Nothing Then Return ""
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
            Dim info As New GridGroupRowInfo(rowHandle, gr.Column, gr.Level, gr.Value, valueText, gr.Column.GetCaption() & ": " & valueText)
            RaiseEvent CustomDrawGroupRow(Me, New RowObjectCustomDrawEventArgs(rowHandle, info, Nothing, Rectangle.Empty))
            Return info.GroupText
        End Function

#Region "The Windows Forms grid"
        Friend Overrides Sub Attach(ByVal grid As DataGridView)
            mGrid = grid
            RefreshDisplay()
        End Sub

        Friend Overrides Sub Detach(ByVal grid As DataGridView)
            If mGrid Is grid Then mGrid = Nothing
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

        Friend Overrides Sub RefreshDisplay()
            mPending = False
            Dim g = Grid
            If g Is Nothing OrElse InitCount > 0 Then Return
            Dim shown = DisplayHandles
            If g.IsCurrentCellInEditMode Then g.CancelEdit()
            Dim firstShown = g.FirstDisplayedScrollingRowIndex
            mRefreshing = True
            g.SuspendLayout()
            Try
                Dim cols = ShownColumns
                g.Rows.Clear()
                g.Columns.Clear()
                g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
                g.RowHeadersVisible = OptionsView.ShowIndicator
                g.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
                g.MultiSelect = OptionsSelection.MultiSelect
                g.SelectionMode = If(OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect,
                                     DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                g.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
                g.CellBorderStyle = If(OptionsView.ShowHorzLines, If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.Single, DataGridViewCellBorderStyle.SingleHorizontal),
                                       If(OptionsView.ShowVertLines, DataGridViewCellBorderStyle.SingleVertical, DataGridViewCellBorderStyle.None))
                For Each c In cols
                    Dim dc As New DataGridViewTextBoxColumn With {
                        .HeaderText = If(c.OptionsColumn.ShowCaption, c.GetCaption(), ""), .Name = If(c.Name <> "", c.Name, c.FieldName),
                        .Width = Math.Max(c.Width, 5), .FillWeight = Math.Max(c.Width, 1), .ReadOnly = Not CanEdit(c),
                        .SortMode = DataGridViewColumnSortMode.Programmatic, .Tag = c}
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
                                r.Cells(i).Value = GetRowCellDisplayText(h, cols(i))
                            Next
                        Else
                            r.Cells(0).Value = GetGroupRowText(h)
                            r.ReadOnly = True
                            r.DefaultCellStyle.BackColor = SystemColors.Control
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

        Private Sub mGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mGrid.CurrentCellChanged
            If mRefreshing OrElse mGrid.CurrentCell Is Nothing Then Return
            Dim col = TryCast(mGrid.Columns(mGrid.CurrentCell.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing Then MyBase.FocusedColumn = col
            SetFocusedRow(HandleOfGridRow(mGrid.CurrentCell.RowIndex))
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

        Private Sub mGrid_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.CellMouseClick
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim r = mGrid.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            Dim m As New MouseEventArgs(e.Button, e.Clicks, r.X + e.X, r.Y + e.Y, e.Delta)
            RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(m, HandleOfGridRow(e.RowIndex), col))
        End Sub

        ' A click on a header sorts by that column (again: the other way), the groups kept.
        Private Sub mGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles mGrid.ColumnHeaderMouseClick
            If e.Button <> MouseButtons.Left OrElse Not OptionsCustomization.AllowSort Then Return
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing OrElse col.OptionsColumn.AllowSort = DefaultBoolean.False OrElse col.GroupIndex >= 0 Then Return
            Dim order = If(col.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            BeginUpdate()
            Try
                For Each other In SortInfo.Skip(GroupCount).Select(Function(s) s.Column).ToList()
                    If other IsNot col Then SortInfo.Remove(other)
                Next
                col.SortOrder = order
            Finally
                EndUpdate()
            End Try
        End Sub

        Private Sub mGrid_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles mGrid.CellBeginEdit
            If mRefreshing Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            If h < 0 OrElse Not RaiseShowingEditor() Then
                e.Cancel = True
                Return
            End If
            ' The editor shows the value itself, not its display text.
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim v = GetRowCellValue(h, col)
            mRefreshing = True
            mGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v))
            mRefreshing = False
        End Sub

        ' The text typed becomes the cell's value, in the column's type; a text that is not of that
        ' type leaves the value as it was.
        Private Sub mGrid_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles mGrid.CellEndEdit
            If mRefreshing Then Return
            Dim h = HandleOfGridRow(e.RowIndex)
            Dim col = TryCast(mGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If h >= 0 AndAlso col IsNot Nothing Then
                Dim text = Convert.ToString(mGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                Dim t = Nullable.GetUnderlyingType(col.ColumnType)
                If t Is Nothing Then t = col.ColumnType
                Dim value As Object = Nothing
                Dim ok = True
                If text = "" Then
                    value = If(t Is GetType(String), CObj(""), Nothing)
                ElseIf t Is GetType(Object) OrElse t Is GetType(String) Then
                    value = text
                Else
                    Try
                        value = Convert.ChangeType(text, t, Globalization.CultureInfo.CurrentCulture)
                    Catch ex As Exception
                        ok = False
                    End Try
                End If
                If ok AndAlso Not Object.Equals(value, GetRowCellValue(h, col)) Then SetRowCellValue(h, col, value)
            End If
            RaiseHiddenEditor()
            RequestRefresh()
        End Sub

        ' Ctrl+C copies the selected cells, once the KeyDown handlers let it.
        Protected Friend Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso e.Control AndAlso e.KeyCode = Keys.C Then
                CopyToClipboard()
                e.Handled = True
            End If
        End Sub

        Private Sub Options_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles mOptionsView.Changed, mOptionsSelection.Changed, mOptionsBehavior.Changed
            LayoutChanged()
        End Sub
#End Region
    End Class
End Namespace
