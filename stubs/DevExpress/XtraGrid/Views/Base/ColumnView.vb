' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnView: a view of rows and columns over a data
' list. Its rows are the list's items (DataRowView for a table), kept out by ActiveFilterString,
' put in the order of SortInfo; a row handle is a row's place in that order (0, 1, ...). When
' the view is grouped (the first GroupCount columns of SortInfo), each group has a group row of
' handle -1, -2, ... shown before its rows, which show while the group is expanded (groups start
' collapsed unless the view expands them all itself). The view keeps the focused row and the selected rows
' across changes of the data, which it follows through the list's ListChanged. A column sorts by
' its values, its display texts, or the code's CustomColumnSort (SortMode); the view raises the
' events of the original around focus, selection, sorting, grouping and edits, and saves its
' layout (columns, sorting, grouping, filter) to an XML file.
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnView
        Inherits BaseView

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event RowCountChanged As EventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event FocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event BeforeLeaveRow As RowAllowEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event CustomColumnSort As CustomColumnSortEventHandler
        Public Event StartSorting As EventHandler
        Public Event EndSorting As EventHandler
        Public Event StartGrouping As EventHandler
        Public Event EndGrouping As EventHandler
        Public Event ColumnPositionChanged As EventHandler
        Public Event ColumnWidthChanged As ColumnEventHandler

        ' A group row: its level, its column and value, and the data rows it holds.
        Protected Class GroupRow
            Public Level As Integer
            Public Column As GridColumn
            Public Value As Object
            Public FirstHandle As Integer
            Public LastHandle As Integer
            ' The values of the group and of the groups above it: the group's name across readings.
            Public Path As String
        End Class

        Private ReadOnly mColumns As GridColumnCollection
        Private ReadOnly mSortInfo As GridColumnSortInfoCollection
        Private mGroupCount As Integer
        Private mFilter As String = ""
        Private mFilterEnabled As Boolean = True
        Private mList As IList
        Private mRows As New List(Of Object)
        Private ReadOnly mGroups As New List(Of GroupRow)
        Private mDisplay As New List(Of Integer)
        Private mHandleOfKey As New Dictionary(Of Object, Integer)
        Private mDirty As Boolean = True
        Private mLock As Integer
        Private mFocused As Integer = XtraGrid.GridControl.InvalidRowHandle
        Private mFocusedKey As Object
        Private mFocusedColumn As GridColumn
        Private ReadOnly mSelected As New HashSet(Of Object)
        Private ReadOnly mSelectedCells As New List(Of KeyValuePair(Of Object, GridColumn))
        Private ReadOnly mUnbound As New Dictionary(Of Object, Dictionary(Of GridColumn, Object))
        Private ReadOnly mOptionsBehavior As ColumnViewOptionsBehavior
        Private ReadOnly mOptionsSelection As ColumnViewOptionsSelection
        Private mSorting As Boolean
        Private mGrouping As Boolean
        Private mSelectionLock As Integer
        Private mSelectionChangedWhileLocked As Boolean
        Private mModifiedRowKey As Object
        Private mAllRows As New List(Of Integer)
        Private ReadOnly mExpanded As New HashSet(Of String)
        Private mInSortEvents As Boolean

        Public Sub New()
            mColumns = New GridColumnCollection(Me)
            mSortInfo = New GridColumnSortInfoCollection(Me)
            mOptionsBehavior = CreateOptionsBehavior()
            mOptionsSelection = CreateOptionsSelection()
            AddHandler mOptionsBehavior.Changed, AddressOf Options_Changed
            AddHandler mOptionsSelection.Changed, AddressOf Options_Changed
        End Sub

        ' The settings classes of this kind of view.
        Protected Overridable Function CreateOptionsBehavior() As ColumnViewOptionsBehavior
            Return New ColumnViewOptionsBehavior
        End Function

        Protected Overridable Function CreateOptionsSelection() As ColumnViewOptionsSelection
            Return New ColumnViewOptionsSelection
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsBehavior As ColumnViewOptionsBehavior
            Get
                Return mOptionsBehavior
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsSelection As ColumnViewOptionsSelection
            Get
                Return mOptionsSelection
            End Get
        End Property

        Private Sub Options_Changed(ByVal sender As Object, ByVal e As EventArgs)
            LayoutChanged()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
            Get
                Return mSortInfo
            End Get
        End Property

        Public Property OptionsFilter As New ColumnViewOptionsFilter

        ' The visible columns in the order they show.
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return mColumns.Where(Function(c) c.VisibleIndex >= 0).OrderBy(Function(c) c.VisibleIndex).ThenBy(Function(c) mColumns.IndexOf(c)).ToList()
            End Get
        End Property

        Public Function GetVisibleColumn(ByVal visibleIndex As Integer) As GridColumn
            Dim vis = VisibleColumns
            Return If(visibleIndex >= 0 AndAlso visibleIndex < vis.Count, vis(visibleIndex), Nothing)
        End Function

        ' The columns that the grid shows, in order.
        Protected Overridable ReadOnly Property ShownColumns As List(Of GridColumn)
            Get
                Return VisibleColumns
            End Get
        End Property

        ' The sorted columns in the order they sort (the grouped ones first).
        Public ReadOnly Property SortedColumns As List(Of GridColumn)
            Get
                Return mSortInfo.Select(Function(s) s.Column).ToList()
            End Get
        End Property

        Public ReadOnly Property GroupedColumns As List(Of GridColumn)
            Get
                Return mSortInfo.Take(GroupCount).Select(Function(s) s.Column).ToList()
            End Get
        End Property

        ' The number of the first SortInfo columns that group the view.
        Public Property GroupCount As Integer
            Get
                Return Math.Max(0, Math.Min(mGroupCount, mSortInfo.Count))
            End Get
            Set(ByVal value As Integer)
                mGroupCount = Math.Max(0, value)
                GroupingChanged()
            End Set
        End Property

        ' A filter in the syntax of DataView.RowFilter ("INCLUS = 1"); it applies to table rows.
        Public Property ActiveFilterString As String
            Get
                Return mFilter
            End Get
            Set(ByVal value As String)
                mFilter = If(value, "")
                DataChanged(True)
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The filter as a criterion; Nothing when there is none.
        Public ReadOnly Property ActiveFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Get
                Return If(mFilter = "", Nothing, New DevExpress.Data.Filtering.CriteriaOperator(mFilter))
            End Get
        End Property

        ' Whether the filter applies: a disabled filter is kept but keeps no row out.
        Public Property ActiveFilterEnabled As Boolean
            Get
                Return mFilterEnabled AndAlso mFilter <> ""
            End Get
            Set(ByVal value As Boolean)
                If value = mFilterEnabled Then Return
                mFilterEnabled = value
                DataChanged(True)
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Sub ClearColumnsFilter()
            ActiveFilterString = ""
        End Sub

        ' The data list: a table's view (DataView) for a table.
        Public Overrides ReadOnly Property DataSource As Object
            Get
                Return mList
            End Get
        End Property

#Region "Data"
        Friend Overrides Sub SetDataSource(ByVal list As IList)
            Dim old = TryCast(mList, IBindingList)
            If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf List_ListChanged
            mList = list
            Dim nw = TryCast(mList, IBindingList)
            If nw IsNot Nothing Then AddHandler nw.ListChanged, AddressOf List_ListChanged
            mSelected.Clear()
            mSelectedCells.Clear()
            mUnbound.Clear()
            mFocusedKey = Nothing
            mFocused = XtraGrid.GridControl.InvalidRowHandle
            mExpanded.Clear()
            If mColumns.Count = 0 AndAlso mList IsNot Nothing AndAlso InitCount = 0 Then PopulateColumns()
            DataChanged(True)
            MyBase.SetDataSource(list)
        End Sub

        Private Sub List_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            ' A changed value moves its row only when the view sorts, groups or filters.
            Dim rebuild = e.ListChangedType <> ListChangedType.ItemChanged OrElse mFilter <> "" OrElse mSortInfo.Count > 0
            DataChanged(rebuild)
        End Sub

        ' The rows must be read again (rebuild) or only shown again.
        Protected Sub DataChanged(ByVal rebuild As Boolean)
            If rebuild Then mDirty = True
            If mLock = 0 AndAlso InitCount = 0 Then RequestRefresh()
        End Sub

        ' Asks for the data to be shown again.
        Protected Overridable Sub RequestRefresh()
        End Sub

        ' The sorting changed: StartSorting and EndSorting come around the next ordering of the rows
        ' (not while the designer builds the view).
        Friend Sub SortChanged()
            If InitCount = 0 AndAlso Not mInSortEvents Then mSorting = True
            DataChanged(True)
        End Sub

        ' The grouping changed: StartGrouping and EndGrouping come around the next grouping of the
        ' rows.
        Friend Sub GroupingChanged()
            If InitCount = 0 AndAlso Not mInSortEvents Then mGrouping = True
            DataChanged(True)
        End Sub

        Friend Sub SortInfoRemovedAt(ByVal index As Integer)
            If index < GroupCount Then mGroupCount -= 1
        End Sub

        Public Overrides Sub RefreshData()
            mDirty = True
            EnsureRows()
            RefreshDisplay()
        End Sub

        Public Overrides Sub LayoutChanged()
            DataChanged(False)
        End Sub

        Public Overrides Sub BeginUpdate()
            mLock += 1
        End Sub

        Public Overrides Sub EndUpdate()
            mLock = Math.Max(0, mLock - 1)
            If mLock = 0 AndAlso InitCount = 0 Then
                EnsureRows()
                RefreshDisplay()
            End If
        End Sub

        Public Sub BeginSort()
            BeginUpdate()
        End Sub

        Public Sub EndSort()
            mDirty = True
            EndUpdate()
        End Sub

        Public Overrides Sub EndInit()
            MyBase.EndInit()
            If InitCount = 0 Then
                NormalizeVisibleIndexes()
                mDirty = True
                RequestRefresh()
            End If
        End Sub

        ' The key that finds a row again after a new reading: a table row, or the item itself.
        Protected Shared Function RowKey(ByVal item As Object) As Object
            Dim drv = TryCast(item, DataRowView)
            Return If(drv Is Nothing, item, drv.Row)
        End Function

        ' Reads the rows again when the data changed: filter, order, groups; the focus and the
        ' selection follow their rows.
        Protected Sub EnsureRows()
            If Not mDirty Then Return
            ' The handlers of StartSorting and StartGrouping may sort other columns too.
            Dim sorting = mSorting
            Dim grouping = mGrouping
            If (sorting OrElse grouping) AndAlso Not mInSortEvents Then
                mInSortEvents = True
                Try
                    If grouping Then RaiseEvent StartGrouping(Me, EventArgs.Empty)
                    If sorting Then RaiseEvent StartSorting(Me, EventArgs.Empty)
                Finally
                    mInSortEvents = False
                    mSorting = False
                    mGrouping = False
                End Try
            End If
            mDirty = False
            Dim oldCount = mDisplay.Count
            Dim oldFocus = mFocused
            Dim items As New List(Of Object)
            If mList IsNot Nothing Then
                For Each it In mList
                    items.Add(it)
                Next
            End If
            Dim dv = TryCast(mList, DataView)
            ' In this stub the filter applies only when the list is a DataView over a table, and
            ' it is read in DataView.RowFilter syntax; any other list shows every item, whereas
            ' DevExpress parses its own criteria language and filters any list.
            If mFilterEnabled AndAlso mFilter <> "" AndAlso dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then
                Dim keep As New HashSet(Of DataRow)
                For Each drv As DataRowView In New DataView(dv.Table, mFilter, "", DataViewRowState.CurrentRows)
                    keep.Add(drv.Row)
                Next
                items = items.Where(Function(i) keep.Contains(CType(i, DataRowView).Row)).ToList()
            End If
            Dim ordered As IOrderedEnumerable(Of Object) = Nothing
            Dim sourceIndex As Dictionary(Of Object, Integer) = Nothing
            For i = 0 To mSortInfo.Count - 1
                Dim s = mSortInfo(i)
                If s.SortOrder = ColumnSortOrder.None AndAlso i >= GroupCount Then Continue For
                Dim desc = s.SortOrder = ColumnSortOrder.Descending
                Dim cmp As IComparer(Of Object)
                If s.Column.SortMode = XtraGrid.ColumnSortMode.Custom Then
                    If sourceIndex Is Nothing Then
                        sourceIndex = New Dictionary(Of Object, Integer)
                        If mList IsNot Nothing Then
                            For k = 0 To mList.Count - 1
                                sourceIndex(RowKey(mList(k))) = k
                            Next
                        End If
                    End If
                    cmp = New CustomSortComparer(Me, s.Column, s.SortOrder, sourceIndex)
                ElseIf s.Column.SortMode = XtraGrid.ColumnSortMode.DisplayText Then
                    cmp = New DisplayTextComparer(Me, s.Column)
                Else
                    cmp = New ColumnValueComparer(Me, s.Column)
                End If
                Dim key As Func(Of Object, Object) = Function(it) it
                If ordered Is Nothing Then
                    ordered = If(desc, items.OrderByDescending(key, cmp), items.OrderBy(key, cmp))
                Else
                    ordered = If(desc, ordered.ThenByDescending(key, cmp), ordered.ThenBy(key, cmp))
                End If
            Next
            If ordered IsNot Nothing Then items = ordered.ToList()
            mRows = items
            mHandleOfKey = New Dictionary(Of Object, Integer)
            For h = 0 To mRows.Count - 1
                mHandleOfKey(RowKey(mRows(h))) = h
            Next
            mGroups.Clear()
            mAllRows = New List(Of Integer)
            Dim levels = GroupCount
            Dim current(Math.Max(levels, 1) - 1) As GroupRow
            For h = 0 To mRows.Count - 1
                Dim restart = False
                For level = 0 To levels - 1
                    Dim col = mSortInfo(level).Column
                    Dim v = GetListValue(mRows(h), col)
                    If restart OrElse current(level) Is Nothing OrElse ValueComparer.Instance.Compare(current(level).Value, v) <> 0 Then
                        Dim above = If(level > 0, current(level - 1).Path, "")
                        current(level) = New GroupRow With {.Level = level, .Column = col, .Value = v, .FirstHandle = h,
                                                            .Path = above & "/" & col.FieldName & "=" & Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)}
                        mGroups.Add(current(level))
                        mAllRows.Add(-mGroups.Count)
                        restart = True
                    End If
                    current(level).LastHandle = h
                Next
                mAllRows.Add(h)
            Next
            mDisplay = ShownOfAll()
            ' The focused row keeps the focus; failing it, the row at its place, or the first row.
            Dim found As Integer
            If mFocusedKey IsNot Nothing AndAlso mHandleOfKey.TryGetValue(mFocusedKey, found) Then
                mFocused = found
            ElseIf mDisplay.Count = 0 Then
                mFocused = XtraGrid.GridControl.InvalidRowHandle
            ElseIf oldFocus >= 0 AndAlso mRows.Count > 0 Then
                mFocused = Math.Min(oldFocus, mRows.Count - 1)
            ElseIf Not IsValidRowHandle(oldFocus) Then
                mFocused = mDisplay(0)
            End If
            mFocusedKey = If(mFocused >= 0, RowKey(mRows(mFocused)), Nothing)
            mSelected.RemoveWhere(Function(k) Not mHandleOfKey.ContainsKey(k))
            mSelectedCells.RemoveAll(Function(c) Not mHandleOfKey.ContainsKey(c.Key))
            ' With multiple selection, the focused row is selected when nothing else is.
            If IsMultiSelect AndAlso mSelected.Count = 0 AndAlso mSelectedCells.Count = 0 AndAlso mFocusedKey IsNot Nothing Then mSelected.Add(mFocusedKey)
            If oldCount <> mDisplay.Count Then RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            If oldFocus <> mFocused Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(oldFocus, mFocused))
            If grouping Then RaiseEvent EndGrouping(Me, EventArgs.Empty)
            If sorting Then RaiseEvent EndSorting(Me, EventArgs.Empty)
        End Sub

        ' Orders the items of the list by the values of a column.
        Private Class ColumnValueComparer
            Implements IComparer(Of Object)

            Private ReadOnly mView As ColumnView
            Private ReadOnly mColumn As GridColumn

            Public Sub New(ByVal view As ColumnView, ByVal column As GridColumn)
                mView = view
                mColumn = column
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                Return ValueComparer.Instance.Compare(mView.GetListValue(x, mColumn), mView.GetListValue(y, mColumn))
            End Function
        End Class

        ' Orders the items of the list by the texts that a column shows.
        Private Class DisplayTextComparer
            Implements IComparer(Of Object)

            Private ReadOnly mView As ColumnView
            Private ReadOnly mColumn As GridColumn

            Public Sub New(ByVal view As ColumnView, ByVal column As GridColumn)
                mView = view
                mColumn = column
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                Return String.Compare(mView.ItemDisplayText(x, mColumn), mView.ItemDisplayText(y, mColumn), StringComparison.CurrentCulture)
            End Function
        End Class

        ' Orders the items of the list as the code's CustomColumnSort says; the values' own order
        ' when no handler takes the pair.
        Private Class CustomSortComparer
            Implements IComparer(Of Object)

            Private ReadOnly mView As ColumnView
            Private ReadOnly mColumn As GridColumn
            Private ReadOnly mOrder As ColumnSortOrder
            Private ReadOnly mIndex As Dictionary(Of Object, Integer)

            Public Sub New(ByVal view As ColumnView, ByVal column As GridColumn, ByVal order As ColumnSortOrder, ByVal index As Dictionary(Of Object, Integer))
                mView = view
                mColumn = column
                mOrder = order
                mIndex = index
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim v1 = mView.GetListValue(x, mColumn)
                Dim v2 = mView.GetListValue(y, mColumn)
                Dim i1, i2 As Integer
                If Not mIndex.TryGetValue(RowKey(x), i1) Then i1 = -1
                If Not mIndex.TryGetValue(RowKey(y), i2) Then i2 = -1
                Dim e As New CustomColumnSortEventArgs(mColumn, v1, v2, i1, i2, mOrder)
                mView.RaiseCustomColumnSort(e)
                If e.Handled Then Return e.Result
                Return ValueComparer.Instance.Compare(v1, v2)
            End Function
        End Class

        Private Sub RaiseCustomColumnSort(ByVal e As CustomColumnSortEventArgs)
            RaiseEvent CustomColumnSort(Me, e)
        End Sub

        ' The text a column shows for an item of the list.
        Private Function ItemDisplayText(ByVal item As Object, ByVal column As GridColumn) As String
            Return FormatCellText(XtraGrid.GridControl.InvalidRowHandle, column, GetListValue(item, column))
        End Function

        ' The rows shown: those of the expanded groups.
        Private Function ShownOfAll() As List(Of Integer)
            If GroupCount = 0 OrElse ExpandsAllGroups Then Return mAllRows
            Dim shown As New List(Of Integer)
            Dim hiddenBelow = Integer.MaxValue
            For Each h In mAllRows
                If h < 0 Then
                    Dim g = mGroups(-h - 1)
                    If g.Level <= hiddenBelow Then
                        hiddenBelow = Integer.MaxValue
                        shown.Add(h)
                        If Not mExpanded.Contains(g.Path) Then hiddenBelow = g.Level
                    End If
                ElseIf hiddenBelow = Integer.MaxValue Then
                    shown.Add(h)
                End If
            Next
            Return shown
        End Function

        ' Whether the view shows every group expanded, whatever its state.
        Protected Overridable ReadOnly Property ExpandsAllGroups As Boolean
            Get
                Return False
            End Get
        End Property

        ' Whether a group row shows its rows.
        Public Function GetRowExpanded(ByVal rowHandle As Integer) As Boolean
            Dim g = GetGroup(rowHandle)
            Return g IsNot Nothing AndAlso (ExpandsAllGroups OrElse mExpanded.Contains(g.Path))
        End Function

        ' Expands or collapses a group row (with its groups below when recursive).
        Public Sub SetRowExpanded(ByVal rowHandle As Integer, ByVal expanded As Boolean, Optional ByVal recursive As Boolean = False)
            Dim g = GetGroup(rowHandle)
            If g Is Nothing Then Return
            For Each x In mGroups
                If x Is g OrElse (recursive AndAlso x.Level > g.Level AndAlso x.FirstHandle >= g.FirstHandle AndAlso x.LastHandle <= g.LastHandle) Then
                    If expanded Then mExpanded.Add(x.Path) Else mExpanded.Remove(x.Path)
                End If
            Next
            GroupsExpansionChanged()
        End Sub

        ' Expands the groups that hold a data row, so that it shows.
        Protected Sub ExpandGroupsOf(ByVal rowHandle As Integer)
            If Not IsDataRow(rowHandle) OrElse mDisplay.Contains(rowHandle) Then Return
            For Each g In mGroups
                If g.FirstHandle <= rowHandle AndAlso rowHandle <= g.LastHandle Then mExpanded.Add(g.Path)
            Next
            GroupsExpansionChanged()
        End Sub

        ' Every group expanded, or collapsed.
        Protected Sub SetAllGroupsExpanded(ByVal expanded As Boolean)
            EnsureRows()
            If expanded Then
                For Each g In mGroups
                    mExpanded.Add(g.Path)
                Next
            Else
                mExpanded.Clear()
            End If
            GroupsExpansionChanged()
        End Sub

        Private Sub GroupsExpansionChanged()
            Dim oldCount = mDisplay.Count
            mDisplay = ShownOfAll()
            If oldCount <> mDisplay.Count Then RaiseEvent RowCountChanged(Me, EventArgs.Empty)
            DataChanged(False)
        End Sub

        ' The value of a column in an item: its field, or what was put in the unbound column.
        Protected Function GetListValue(ByVal item As Object, ByVal column As GridColumn) As Object
            If item Is Nothing OrElse column Is Nothing Then Return Nothing
            If column.FieldName <> "" Then
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then
                    Dim i = drv.Row.Table.Columns.IndexOf(column.FieldName)
                    If i >= 0 Then Return drv(i)
                Else
                    Dim pd = TypeDescriptor.GetProperties(item).Find(column.FieldName, True)
                    If pd IsNot Nothing Then Return pd.GetValue(item)
                End If
            End If
            Dim values As Dictionary(Of GridColumn, Object) = Nothing
            Dim v As Object = Nothing
            If mUnbound.TryGetValue(RowKey(item), values) AndAlso values.TryGetValue(column, v) Then Return v
            Return Nothing
        End Function

        ' The type of a field of the data list; Nothing when the list has no such field.
        Friend Function GetFieldType(ByVal fieldName As String) As Type
            If mList Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim dv = TryCast(mList, DataView)
            If dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then
                Dim i = dv.Table.Columns.IndexOf(fieldName)
                Return If(i < 0, Nothing, dv.Table.Columns(i).DataType)
            End If
            Dim pd = ListBindingHelper.GetListItemProperties(mList).Find(fieldName, True)
            Return If(pd Is Nothing, Nothing, pd.PropertyType)
        End Function

        ' Makes one visible column for each field of the data list, in the list's order.
        Public Sub PopulateColumns()
            BeginUpdate()
            Try
                mColumns.Clear()
                If mList IsNot Nothing Then
                    Dim n = 0
                    For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(mList)
                        If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                        Dim c As New GridColumn With {.FieldName = pd.Name, .Name = "col" & pd.Name}
                        c.mVisibleIndex = n
                        n += 1
                        mColumns.Add(c)
                    Next
                End If
            Finally
                mDirty = True
                EndUpdate()
            End Try
        End Sub
#End Region

#Region "Columns"
        Friend Sub ColumnsChanged()
            If InitCount = 0 Then NormalizeVisibleIndexes()
            DataChanged(False)
        End Sub

        Friend Sub ColumnRemoved(ByVal column As GridColumn)
            mSortInfo.Remove(column)
            If mFocusedColumn Is column Then mFocusedColumn = Nothing
            mSelectedCells.RemoveAll(Function(c) c.Value Is column)
        End Sub

        ' Numbers the visible columns 0, 1, ... in the order of their VisibleIndex.
        Private Sub NormalizeVisibleIndexes()
            Dim vis = VisibleColumns
            For i = 0 To vis.Count - 1
                vis(i).mVisibleIndex = i
            Next
        End Sub

        ' Puts a column at a place among the visible columns (-1 hides it). While the designer
        ' builds the view, the places are put in order at EndInit.
        Friend Sub SetColumnVisibleIndex(ByVal column As GridColumn, ByVal value As Integer)
            If InitCount > 0 Then
                column.mVisibleIndex = Math.Max(-1, value)
            Else
                Dim vis = VisibleColumns
                vis.Remove(column)
                column.mVisibleIndex = -1
                If value >= 0 Then vis.Insert(Math.Min(value, vis.Count), column)
                For i = 0 To vis.Count - 1
                    vis(i).mVisibleIndex = i
                Next
            End If
            LayoutChanged()
        End Sub

        Friend Sub SetColumnSortOrder(ByVal column As GridColumn, ByVal order As ColumnSortOrder)
            Dim info = mSortInfo(column)
            If order = ColumnSortOrder.None Then
                If info IsNot Nothing AndAlso column.GroupIndex < 0 Then mSortInfo.Remove(column)
            ElseIf info IsNot Nothing Then
                info.SortOrder = order
                SortChanged()
            Else
                mSortInfo.Add(column, order)
            End If
        End Sub

        Friend Sub SetColumnSortIndex(ByVal column As GridColumn, ByVal index As Integer)
            If column.GroupIndex >= 0 Then Return
            Dim info = mSortInfo(column)
            Dim order = If(info Is Nothing OrElse info.SortOrder = ColumnSortOrder.None, ColumnSortOrder.Ascending, info.SortOrder)
            If index < 0 Then
                mSortInfo.Remove(column)
            Else
                mSortInfo.Remove(column)
                mSortInfo.Insert(Math.Min(GroupCount + index, mSortInfo.Count), New GridColumnSortInfo(column, order))
            End If
        End Sub

        ' Groups the view by a column at a level (-1 ungroups it).
        Friend Sub SetColumnGroupIndex(ByVal column As GridColumn, ByVal index As Integer)
            Dim info = mSortInfo(column)
            Dim wasGrouped = column.GroupIndex >= 0
            Dim order = If(info Is Nothing OrElse info.SortOrder = ColumnSortOrder.None, ColumnSortOrder.Ascending, info.SortOrder)
            BeginUpdate()
            Try
                If info IsNot Nothing Then mSortInfo.Remove(column)
                If index >= 0 Then
                    mSortInfo.Insert(Math.Min(index, GroupCount), New GridColumnSortInfo(column, order))
                    mGroupCount = GroupCount + 1
                End If
                If wasGrouped OrElse index >= 0 Then GroupingChanged()
            Finally
                mDirty = True
                EndUpdate()
            End Try
        End Sub

        Friend Overridable Sub BestFitColumn(ByVal column As GridColumn)
        End Sub

        ' A view whose row is focused and whose column is not chosen yet has its first shown column focused.
        Public Property FocusedColumn As GridColumn
            Get
                If mFocusedColumn Is Nothing AndAlso FocusedRowHandle >= 0 Then Return ShownColumns.FirstOrDefault()
                Return mFocusedColumn
            End Get
            Set(ByVal value As GridColumn)
                If value Is mFocusedColumn Then Return
                Dim prev = mFocusedColumn
                mFocusedColumn = value
                DataChanged(False)
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, value))
            End Set
        End Property
#End Region

#Region "Rows"
        ' The number of rows shown, group rows included.
        Public ReadOnly Property RowCount As Integer
            Get
                EnsureRows()
                Return mDisplay.Count
            End Get
        End Property

        ' The number of data rows.
        Public ReadOnly Property DataRowCount As Integer
            Get
                EnsureRows()
                Return mRows.Count
            End Get
        End Property

        ' The row handles in the order they show.
        Protected ReadOnly Property DisplayHandles As List(Of Integer)
            Get
                EnsureRows()
                Return mDisplay
            End Get
        End Property

        Public Function IsDataRow(ByVal rowHandle As Integer) As Boolean
            EnsureRows()
            Return rowHandle >= 0 AndAlso rowHandle < mRows.Count
        End Function

        Public Function IsGroupRow(ByVal rowHandle As Integer) As Boolean
            EnsureRows()
            Return rowHandle < 0 AndAlso rowHandle >= -mGroups.Count
        End Function

        Public Function IsValidRowHandle(ByVal rowHandle As Integer) As Boolean
            Return IsDataRow(rowHandle) OrElse IsGroupRow(rowHandle)
        End Function

        Protected Function GetGroup(ByVal rowHandle As Integer) As GroupRow
            Return If(IsGroupRow(rowHandle), mGroups(-rowHandle - 1), Nothing)
        End Function

        Public Function GetVisibleIndex(ByVal rowHandle As Integer) As Integer
            EnsureRows()
            Return mDisplay.IndexOf(rowHandle)
        End Function

        Public Function GetVisibleRowHandle(ByVal visibleIndex As Integer) As Integer
            EnsureRows()
            If visibleIndex < 0 OrElse visibleIndex >= mDisplay.Count Then Return XtraGrid.GridControl.InvalidRowHandle
            Return mDisplay(visibleIndex)
        End Function

        ' The item of the data list at a row (a DataRowView for a table); Nothing for a group row.
        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return mRows(rowHandle)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ' The place in the data list of the item at a row.
        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            If Not IsDataRow(rowHandle) OrElse mList Is Nothing Then Return -1
            Return mList.IndexOf(mRows(rowHandle))
        End Function

        Public Function GetRowHandle(ByVal dataSourceIndex As Integer) As Integer
            EnsureRows()
            If mList Is Nothing OrElse dataSourceIndex < 0 OrElse dataSourceIndex >= mList.Count Then Return XtraGrid.GridControl.InvalidRowHandle
            Dim h As Integer
            If mHandleOfKey.TryGetValue(RowKey(mList(dataSourceIndex)), h) Then Return h
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function

        ' The first row whose field holds the value.
        Public Function LocateByValue(ByVal fieldName As String, ByVal value As Object) As Integer
            EnsureRows()
            Dim col = mColumns.ColumnByFieldName(fieldName)
            If col Is Nothing Then col = New GridColumn With {.FieldName = fieldName}
            For h = 0 To mRows.Count - 1
                If ValueComparer.Instance.Compare(GetListValue(mRows(h), col), value) = 0 Then Return h
            Next
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            If IsGroupRow(rowHandle) Then
                Dim g = GetGroup(rowHandle)
                Return If(g.Column Is column, g.Value, Nothing)
            End If
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return GetListValue(mRows(rowHandle), column)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim col = mColumns.ColumnByFieldName(fieldName)
            If col Is Nothing Then
                If Not IsDataRow(rowHandle) Then Return Nothing
                Return GetListValue(mRows(rowHandle), New GridColumn With {.FieldName = fieldName})
            End If
            Return GetRowCellValue(rowHandle, col)
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ' The text of a cell: through the column's editor settings, or its display format.
        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return FormatCellText(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        ' The text of a cell's value: through the cell's editor settings, or the column's display
        ' format; then as the code's CustomColumnDisplayText leaves it.
        Protected Function FormatCellText(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal v As Object) As String
            Dim text As String = Nothing
            Dim editor = GetCellEditor(rowHandle, column)
            If editor IsNot Nothing Then
                Dim t = editor.GetDisplayText(v)
                If column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None OrElse TypeOf editor Is DevExpress.XtraEditors.Repository.RepositoryItemComboBox Then text = t
            End If
            If text IsNot Nothing Then
            ElseIf v Is Nothing OrElse TypeOf v Is DBNull Then
                text = ""
            ElseIf column.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None Then
                text = column.DisplayFormat.GetDisplayText(v)
            ElseIf TypeOf v Is Date Then
                Dim d = CDate(v)
                text = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            Else
                text = Convert.ToString(v)
            End If
            If CustomColumnDisplayTextEvent Is Nothing Then Return text
            Dim e As New CustomColumnDisplayTextEventArgs(rowHandle, GetDataSourceRowIndex(rowHandle), column, v, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, "")
        End Function

        ' The editor settings of a cell: the column's (a grid view lets the code choose).
        Protected Friend Overridable Function GetCellEditor(ByVal rowHandle As Integer, ByVal column As GridColumn) As DevExpress.XtraEditors.Repository.RepositoryItem
            Return column.ColumnEdit
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal fieldName As String) As String
            Dim col = mColumns.ColumnByFieldName(fieldName)
            If col Is Nothing Then Return Convert.ToString(GetRowCellValue(rowHandle, fieldName))
            Return GetRowCellDisplayText(rowHandle, col)
        End Function

        ' Sets a cell: the field of the row's item (DBNull for no value in a table), or the
        ' unbound column's own value.
        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If Not IsDataRow(rowHandle) OrElse column Is Nothing Then Return
            Dim item = mRows(rowHandle)
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing AndAlso column.FieldName <> "" AndAlso drv.Row.Table.Columns.Contains(column.FieldName) Then
                drv.Row(column.FieldName) = If(value, DBNull.Value)
            ElseIf drv Is Nothing AndAlso column.FieldName <> "" AndAlso TypeDescriptor.GetProperties(item).Find(column.FieldName, True) IsNot Nothing Then
                TypeDescriptor.GetProperties(item).Find(column.FieldName, True).SetValue(item, value)
                DataChanged(mSortInfo.Count > 0)
            Else
                Dim key = RowKey(item)
                If Not mUnbound.ContainsKey(key) Then mUnbound(key) = New Dictionary(Of GridColumn, Object)
                mUnbound(key)(column) = value
                DataChanged(mSortInfo.Count > 0)
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            Dim col = mColumns.ColumnByFieldName(fieldName)
            If col Is Nothing Then col = New GridColumn With {.FieldName = fieldName}
            SetRowCellValue(rowHandle, col, value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As GridColumn, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal fieldName As String, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        ' Adds an item to the data list (a new row of a table) and focuses its row.
        Public Sub AddNewRow()
            If mList Is Nothing Then Return
            Dim item As Object
            Dim bl = TryCast(mList, IBindingList)
            ' In this stub the new item is committed at once through EndEdit and focused under an
            ' ordinary row handle, and nothing happens unless the list is an IBindingList that
            ' allows new items; DevExpress instead focuses its new item row
            ' (GridControl.NewItemRowHandle) and keeps the row in edit until it is posted.
            If bl IsNot Nothing AndAlso bl.AllowNew Then
                item = bl.AddNew()
                Dim drv = TryCast(item, DataRowView)
                If drv IsNot Nothing Then drv.EndEdit()
            Else
                Return
            End If
            DataChanged(True)
            EnsureRows()
            Dim h As Integer
            If mHandleOfKey.TryGetValue(RowKey(item), h) Then FocusedRowHandle = h
        End Sub

        ' Deletes the item of a row from the data list (a table row is marked deleted).
        Public Sub DeleteRow(ByVal rowHandle As Integer)
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                drv.Delete()
            ElseIf mList IsNot Nothing AndAlso Not mList.IsFixedSize Then
                mList.Remove(item)
                DataChanged(True)
            End If
        End Sub

        Public Sub DeleteSelectedRows()
            Dim items = GetSelectedRows().Select(Function(h) GetRow(h)).Where(Function(i) i IsNot Nothing).ToList()
            BeginUpdate()
            Try
                For Each item In items
                    Dim h As Integer
                    If mHandleOfKey.TryGetValue(RowKey(item), h) Then DeleteRow(h)
                Next
            Finally
                mDirty = True
                EndUpdate()
            End Try
        End Sub

        ' The group rows: the first data row of a group, its number of rows, its value.
        Public Function GetDataRowHandleByGroupRowHandle(ByVal groupRowHandle As Integer) As Integer
            If IsDataRow(groupRowHandle) Then Return groupRowHandle
            Dim g = GetGroup(groupRowHandle)
            Return If(g Is Nothing, XtraGrid.GridControl.InvalidRowHandle, g.FirstHandle)
        End Function

        ' The number of rows of a group: its data rows at the last level, else its groups of the
        ' next level.
        Public Function GetChildRowCount(ByVal groupRowHandle As Integer) As Integer
            Dim g = GetGroup(groupRowHandle)
            If g Is Nothing Then Return 0
            If g.Level >= GroupCount - 1 Then Return g.LastHandle - g.FirstHandle + 1
            Return mGroups.Where(Function(c) c.Level = g.Level + 1 AndAlso c.FirstHandle >= g.FirstHandle AndAlso c.LastHandle <= g.LastHandle).Count()
        End Function

        Public Function GetGroupRowValue(ByVal groupRowHandle As Integer) As Object
            Dim g = GetGroup(groupRowHandle)
            Return If(g Is Nothing, Nothing, g.Value)
        End Function

        ' The row at a place among the rows of a group: the data row of a last-level group, else
        ' the group row of the next level.
        Public Function GetChildRowHandle(ByVal groupRowHandle As Integer, ByVal childIndex As Integer) As Integer
            Dim g = GetGroup(groupRowHandle)
            If g Is Nothing OrElse childIndex < 0 Then Return XtraGrid.GridControl.InvalidRowHandle
            If g.Level = GroupCount - 1 Then
                Dim h = g.FirstHandle + childIndex
                Return If(h <= g.LastHandle, h, XtraGrid.GridControl.InvalidRowHandle)
            End If
            Dim n = 0
            For i = 0 To mGroups.Count - 1
                Dim c = mGroups(i)
                If c.Level = g.Level + 1 AndAlso c.FirstHandle >= g.FirstHandle AndAlso c.LastHandle <= g.LastHandle Then
                    If n = childIndex Then Return -(i + 1)
                    n += 1
                End If
            Next
            Return XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function GetRowLevel(ByVal rowHandle As Integer) As Integer
            Dim g = GetGroup(rowHandle)
            Return If(g Is Nothing, GroupCount, g.Level)
        End Function
#End Region

#Region "Focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                EnsureRows()
                Return mFocused
            End Get
            Set(ByVal value As Integer)
                EnsureRows()
                If Not IsValidRowHandle(value) Then Return
                If Not SetFocusedRow(value) Then Return
                ExpandGroupsOf(value)
                ' Focusing a row selects it alone.
                mSelected.Clear()
                mSelectedCells.Clear()
                If value >= 0 Then mSelected.Add(RowKey(mRows(value)))
                DataChanged(False)
                OnSelectionChanged(CollectionChangeAction.Refresh, XtraGrid.GridControl.InvalidRowHandle)
            End Set
        End Property

        ' Moves the focus (the grid's own moves come here too) and raises FocusedRowChanged. The
        ' row left first gets BeforeLeaveRow, which may keep the focus (False), then RowUpdated
        ' when its cells were edited.
        Protected Function SetFocusedRow(ByVal rowHandle As Integer) As Boolean
            If rowHandle = mFocused Then Return True
            If IsValidRowHandle(mFocused) Then
                Dim allow As New RowAllowEventArgs(mFocused, True)
                RaiseEvent BeforeLeaveRow(Me, allow)
                If Not allow.Allow Then Return False
                CommitModifiedRow()
            End If
            Dim prev = mFocused
            mFocused = rowHandle
            mFocusedKey = If(rowHandle >= 0 AndAlso rowHandle < mRows.Count, RowKey(mRows(rowHandle)), Nothing)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, rowHandle))
            Return True
        End Function

        ' A cell of a row was edited: RowUpdated comes when the row is left or updated.
        Protected Sub MarkRowModified(ByVal rowHandle As Integer)
            If IsDataRow(rowHandle) Then mModifiedRowKey = RowKey(mRows(rowHandle))
        End Sub

        Private Sub CommitModifiedRow()
            If mModifiedRowKey Is Nothing Then Return
            Dim key = mModifiedRowKey
            mModifiedRowKey = Nothing
            Dim h As Integer
            If Not mHandleOfKey.TryGetValue(key, h) Then Return
            Dim drv = TryCast(mRows(h), DataRowView)
            If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit()
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, mRows(h)))
        End Sub

        ' Ends the edit of the focused row: the editor's value goes to the row, and RowUpdated
        ' comes if the row was edited.
        Public Overridable Sub UpdateCurrentRow()
            CommitModifiedRow()
        End Sub

        ' The place in the data list of the focused row.
        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal fieldName As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, fieldName)
        End Function

        ' The value of the focused cell.
        Public ReadOnly Property FocusedValue As Object
            Get
                Return GetRowCellValue(FocusedRowHandle, FocusedColumn)
            End Get
        End Property

        ' Whether the view shows no row.
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return RowCount = 0
            End Get
        End Property

        ' Changes of the selection between BeginSelection and EndSelection raise SelectionChanged
        ' once, at the end.
        Public Sub BeginSelection()
            mSelectionLock += 1
        End Sub

        Public Sub EndSelection()
            mSelectionLock = Math.Max(0, mSelectionLock - 1)
            If mSelectionLock = 0 AndAlso mSelectionChangedWhileLocked Then
                mSelectionChangedWhileLocked = False
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, XtraGrid.GridControl.InvalidRowHandle))
            End If
        End Sub

        Protected Sub OnSelectionChanged(ByVal action As CollectionChangeAction, ByVal rowHandle As Integer)
            If mSelectionLock > 0 Then
                mSelectionChangedWhileLocked = True
            Else
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(action, rowHandle))
            End If
        End Sub

        Public Sub MoveFirst()
            If DataRowCount > 0 Then FocusedRowHandle = GetVisibleRowHandle(0)
        End Sub

        Public Sub MoveLast()
            If DataRowCount > 0 Then FocusedRowHandle = GetVisibleRowHandle(RowCount - 1)
        End Sub

        Public Sub MoveNext()
            Dim i = GetVisibleIndex(FocusedRowHandle)
            If i >= 0 AndAlso i < RowCount - 1 Then FocusedRowHandle = GetVisibleRowHandle(i + 1)
        End Sub

        Public Sub MovePrev()
            Dim i = GetVisibleIndex(FocusedRowHandle)
            If i > 0 Then FocusedRowHandle = GetVisibleRowHandle(i - 1)
        End Sub

        Protected Overridable ReadOnly Property IsMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property

        ' The selected rows in the order they show; without multiple selection, the focused row.
        Public Function GetSelectedRows() As Integer()
            EnsureRows()
            If Not IsMultiSelect Then
                Return If(IsValidRowHandle(mFocused), {mFocused}, New Integer() {})
            End If
            Dim keys As New HashSet(Of Object)(mSelected)
            For Each c In mSelectedCells
                keys.Add(c.Key)
            Next
            Return mAllRows.Where(Function(h) h >= 0 AndAlso keys.Contains(RowKey(mRows(h)))).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function

        Public Sub SelectRow(ByVal rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            mSelected.Add(RowKey(mRows(rowHandle)))
            SelectionChangedByCode(CollectionChangeAction.Add, rowHandle)
        End Sub

        Public Sub UnselectRow(ByVal rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            Dim key = RowKey(mRows(rowHandle))
            mSelected.Remove(key)
            mSelectedCells.RemoveAll(Function(c) Object.Equals(c.Key, key))
            SelectionChangedByCode(CollectionChangeAction.Remove, rowHandle)
        End Sub

        ' Selects the rows shown between two rows, both included.
        Public Sub SelectRange(ByVal startRowHandle As Integer, ByVal endRowHandle As Integer)
            Dim a = GetVisibleIndex(startRowHandle)
            Dim b = GetVisibleIndex(endRowHandle)
            If a < 0 OrElse b < 0 Then Return
            For i = Math.Min(a, b) To Math.Max(a, b)
                Dim h = mDisplay(i)
                If h >= 0 Then mSelected.Add(RowKey(mRows(h)))
            Next
            SelectionChangedByCode(CollectionChangeAction.Refresh, XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Public Sub SelectAll()
            EnsureRows()
            For Each r In mRows
                mSelected.Add(RowKey(r))
            Next
            SelectionChangedByCode()
        End Sub

        Public Sub ClearSelection()
            mSelected.Clear()
            mSelectedCells.Clear()
            SelectionChangedByCode()
        End Sub

        Public Sub SelectCell(ByVal rowHandle As Integer, ByVal column As GridColumn)
            If Not IsDataRow(rowHandle) OrElse column Is Nothing Then Return
            mSelectedCells.Add(New KeyValuePair(Of Object, GridColumn)(RowKey(mRows(rowHandle)), column))
            SelectionChangedByCode()
        End Sub

        Private Sub SelectionChangedByCode(Optional ByVal action As CollectionChangeAction = CollectionChangeAction.Refresh, Optional ByVal rowHandle As Integer = XtraGrid.GridControl.InvalidRowHandle)
            DataChanged(False)
            OnSelectionChanged(action, rowHandle)
        End Sub

        ' The selected cells: in cell selection, those selected; else every visible cell of the
        ' selected rows.
        Protected Function SelectedCellsOf() As List(Of GridCell)
            EnsureRows()
            Dim result As New List(Of GridCell)
            Dim cols = ShownColumns
            For Each h In GetSelectedRows()
                If h < 0 Then Continue For
                Dim key = RowKey(mRows(h))
                Dim own = mSelectedCells.Where(Function(c) Object.Equals(c.Key, key)).Select(Function(c) c.Value).ToList()
                For Each c In cols
                    If own.Count = 0 OrElse own.Contains(c) Then result.Add(New GridCell(h, c))
                Next
            Next
            Return result
        End Function

        ' The grid reports what the user selected (rows, or cells by row and column).
        ' SelectionChanged comes only when the selection is another.
        Protected Sub SetSelectionFromGrid(ByVal rows As IEnumerable(Of Integer), ByVal cells As IEnumerable(Of GridCell))
            Dim newRows As New HashSet(Of Object)
            Dim newCells As New List(Of KeyValuePair(Of Object, GridColumn))
            For Each h In rows
                If IsDataRow(h) Then newRows.Add(RowKey(mRows(h)))
            Next
            For Each c In cells
                If IsDataRow(c.RowHandle) Then newCells.Add(New KeyValuePair(Of Object, GridColumn)(RowKey(mRows(c.RowHandle)), c.Column))
            Next
            If newRows.SetEquals(mSelected) AndAlso newCells.Count = mSelectedCells.Count AndAlso Not newCells.Except(mSelectedCells).Any() Then Return
            mSelected.Clear()
            mSelected.UnionWith(newRows)
            mSelectedCells.Clear()
            mSelectedCells.AddRange(newCells)
            OnSelectionChanged(CollectionChangeAction.Refresh, XtraGrid.GridControl.InvalidRowHandle)
        End Sub

        Protected Function IsSelectedInModel(ByVal rowHandle As Integer) As Boolean
            If Not IsDataRow(rowHandle) Then Return False
            Return mSelected.Contains(RowKey(mRows(rowHandle)))
        End Function

        Protected Function IsCellSelectedInModel(ByVal rowHandle As Integer, ByVal column As GridColumn) As Boolean
            If Not IsDataRow(rowHandle) Then Return False
            Dim key = RowKey(mRows(rowHandle))
            Return mSelectedCells.Any(Function(c) Object.Equals(c.Key, key) AndAlso c.Value Is column)
        End Function
#End Region

#Region "Layout"
        ' The layout: one element for each column (its place, width, sorting and grouping), then
        ' the filter.
        Public Overrides Sub SaveLayoutToXml(ByVal xmlFile As String)
            ' The file uses this stub's own form, a GridViewLayout root with one Column element
            ' per column and then a Filter element; DevExpress writes its XtraSerializer XML, so a
            ' layout file from one is not read by the other.
            Dim root As New Xml.Linq.XElement("GridViewLayout", New Xml.Linq.XAttribute("version", LayoutVersion()))
            For Each c In mColumns
                root.Add(New Xml.Linq.XElement("Column",
                    New Xml.Linq.XAttribute("Name", c.Name), New Xml.Linq.XAttribute("FieldName", c.FieldName),
                    New Xml.Linq.XAttribute("VisibleIndex", c.VisibleIndex), New Xml.Linq.XAttribute("Width", c.Width),
                    New Xml.Linq.XAttribute("SortOrder", c.SortOrder.ToString()), New Xml.Linq.XAttribute("SortIndex", mSortInfo.IndexOf(c)),
                    New Xml.Linq.XAttribute("GroupIndex", c.GroupIndex)))
            Next
            root.Add(New Xml.Linq.XElement("Filter", mFilter))
            root.Save(xmlFile)
        End Sub

        ' Reads back a layout saved by SaveLayoutToXml: the columns found by name take their place,
        ' width, sorting and grouping; a file of another form leaves the view as it is.
        Public Overrides Sub RestoreLayoutFromXml(ByVal xmlFile As String)
            Dim root As Xml.Linq.XElement
            Try
                root = Xml.Linq.XElement.Load(xmlFile)
            Catch ex As Xml.XmlException
                Return
            End Try
            ' The saved version attribute is never compared here, so this stub raises no
            ' LayoutUpgrade as DevExpress does when the versions differ; a root of any other name
            ' returns with the view unchanged.
            If root.Name.LocalName <> "GridViewLayout" Then Return
            Dim saved = root.Elements("Column").Select(Function(x) New With {
                .Column = FindLayoutColumn(CStr(x.Attribute("Name")), CStr(x.Attribute("FieldName"))),
                .VisibleIndex = CInt(x.Attribute("VisibleIndex")), .Width = CInt(x.Attribute("Width")),
                .SortOrder = CType([Enum].Parse(GetType(ColumnSortOrder), CStr(x.Attribute("SortOrder"))), ColumnSortOrder),
                .SortIndex = CInt(x.Attribute("SortIndex")), .GroupIndex = CInt(x.Attribute("GroupIndex"))}).Where(Function(x) x.Column IsNot Nothing).ToList()
            BeginUpdate()
            Try
                For Each x In saved
                    x.Column.mVisibleIndex = x.VisibleIndex
                    x.Column.SetWidthFromGrid(x.Width)
                Next
                NormalizeVisibleIndexes()
                Dim sorts = saved.Where(Function(x) x.SortIndex >= 0).OrderBy(Function(x) x.SortIndex).ToList()
                Dim groups = sorts.Where(Function(x) x.GroupIndex >= 0).Count()
                mSortInfo.ClearAndAddRange(sorts.Select(Function(x) New GridColumnSortInfo(x.Column, If(x.SortOrder = ColumnSortOrder.None, ColumnSortOrder.Ascending, x.SortOrder))).ToArray(), groups)
                Dim f = root.Element("Filter")
                mFilter = If(f Is Nothing, mFilter, f.Value)
            Finally
                mDirty = True
                EndUpdate()
            End Try
        End Sub

        Private Function FindLayoutColumn(ByVal name As String, ByVal fieldName As String) As GridColumn
            If Not String.IsNullOrEmpty(name) Then
                Dim c = mColumns.ColumnByName(name)
                If c IsNot Nothing Then Return c
            End If
            Return If(String.IsNullOrEmpty(fieldName), Nothing, mColumns.ColumnByFieldName(fieldName))
        End Function

        ' The version of the layout that the view's layout options give.
        Protected Overridable Function LayoutVersion() As String
            Return ""
        End Function
#End Region

#Region "Editing"
        ' The user's new value of a cell, before it goes to the row.
        Protected Sub RaiseCellValueChanging(ByVal e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanging(Me, e)
        End Sub

        Protected Sub RaiseColumnWidthChanged(ByVal column As GridColumn)
            RaiseEvent ColumnWidthChanged(Me, New ColumnEventArgs(column))
        End Sub

        Protected Sub RaiseColumnPositionChanged(ByVal column As GridColumn)
            RaiseEvent ColumnPositionChanged(column, EventArgs.Empty)
        End Sub

        ' Asks the code whether the focused cell's editor may show.
        Protected Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Protected Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Protected Sub RaiseHiddenEditor()
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub
#End Region

        ' Orders values as the grid sorts them: no value first, numbers by value, else as text.
        Protected Class ValueComparer
            Implements IComparer(Of Object)

            Public Shared ReadOnly Instance As New ValueComparer

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim xn = x Is Nothing OrElse TypeOf x Is DBNull
                Dim yn = y Is Nothing OrElse TypeOf y Is DBNull
                If xn OrElse yn Then Return If(xn AndAlso yn, 0, If(xn, -1, 1))
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return CType(x, IComparable).CompareTo(y)
                If IsNumber(x) AndAlso IsNumber(y) Then Return Convert.ToDecimal(x).CompareTo(Convert.ToDecimal(y))
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCulture)
            End Function

            Private Shared Function IsNumber(ByVal v As Object) As Boolean
                Select Case Type.GetTypeCode(v.GetType())
                    Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                         TypeCode.Int64, TypeCode.UInt64, TypeCode.Decimal, TypeCode.Single, TypeCode.Double
                        Return True
                End Select
                Return False
            End Function
        End Class
    End Class
End Namespace
