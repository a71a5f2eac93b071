' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnView: a view of rows and columns over a data
' list. Its rows are the list's items (DataRowView for a table), kept out by ActiveFilterString,
' put in the order of SortInfo; a row handle is a row's place in that order (0, 1, ...). When
' the view is grouped (the first GroupCount columns of SortInfo), each group has a group row of
' handle -1, -2, ... shown before its rows. The view keeps the focused row and the selected rows
' across changes of the data, which it follows through the list's ListChanged.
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
        Public Event SelectionChanged As EventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event RowCountChanged As EventHandler

        ' A group row: its level, its column and value, and the data rows it holds.
        Protected Class GroupRow
            Public Level As Integer
            Public Column As GridColumn
            Public Value As Object
            Public FirstHandle As Integer
            Public LastHandle As Integer
        End Class

        Private ReadOnly mColumns As GridColumnCollection
        Private ReadOnly mSortInfo As GridColumnSortInfoCollection
        Private mGroupCount As Integer
        Private mFilter As String = ""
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

        Public Sub New()
            mColumns = New GridColumnCollection(Me)
            mSortInfo = New GridColumnSortInfoCollection(Me)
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
                SortChanged()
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

        Public ReadOnly Property ActiveFilterEnabled As Boolean
            Get
                Return mFilter <> ""
            End Get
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

        Friend Sub SortChanged()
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
            If mFilter <> "" AndAlso dv IsNot Nothing AndAlso dv.Table IsNot Nothing Then
                Dim keep As New HashSet(Of DataRow)
                For Each drv As DataRowView In New DataView(dv.Table, mFilter, "", DataViewRowState.CurrentRows)
                    keep.Add(drv.Row)
                Next
                items = items.Where(Function(i) keep.Contains(CType(i, DataRowView).Row)).ToList()
            End If
            Dim ordered As IOrderedEnumerable(Of Object) = Nothing
            For i = 0 To mSortInfo.Count - 1
                Dim s = mSortInfo(i)
                If s.SortOrder = ColumnSortOrder.None AndAlso i >= GroupCount Then Continue For
                Dim col = s.Column
                Dim key As Func(Of Object, Object) = Function(it) GetListValue(it, col)
                Dim desc = s.SortOrder = ColumnSortOrder.Descending
                If ordered Is Nothing Then
                    ordered = If(desc, items.OrderByDescending(key, ValueComparer.Instance), items.OrderBy(key, ValueComparer.Instance))
                Else
                    ordered = If(desc, ordered.ThenByDescending(key, ValueComparer.Instance), ordered.ThenBy(key, ValueComparer.Instance))
                End If
            Next
            If ordered IsNot Nothing Then items = ordered.ToList()
            mRows = items
            mHandleOfKey = New Dictionary(Of Object, Integer)
            For h = 0 To mRows.Count - 1
                mHandleOfKey(RowKey(mRows(h))) = h
            Next
            mGroups.Clear()
            mDisplay = New List(Of Integer)
            Dim levels = GroupCount
            Dim current(Math.Max(levels, 1) - 1) As GroupRow
            For h = 0 To mRows.Count - 1
                Dim restart = False
                For level = 0 To levels - 1
                    Dim col = mSortInfo(level).Column
                    Dim v = GetListValue(mRows(h), col)
                    If restart OrElse current(level) Is Nothing OrElse ValueComparer.Instance.Compare(current(level).Value, v) <> 0 Then
                        current(level) = New GroupRow With {.Level = level, .Column = col, .Value = v, .FirstHandle = h}
                        mGroups.Add(current(level))
                        mDisplay.Add(-mGroups.Count)
                        restart = True
                    End If
                    current(level).LastHandle = h
                Next
                mDisplay.Add(h)
            Next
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
            Finally
                mDirty = True
                EndUpdate()
            End Try
        End Sub

        Friend Overridable Sub BestFitColumn(ByVal column As GridColumn)
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return mFocusedColumn
            End Get
            Set(ByVal value As GridColumn)
                mFocusedColumn = value
                DataChanged(False)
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
            Dim v = GetRowCellValue(rowHandle, column)
            If column.ColumnEdit IsNot Nothing Then
                Dim t = column.ColumnEdit.GetDisplayText(v)
                If column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None OrElse TypeOf column.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemComboBox Then Return t
            End If
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If column.DisplayFormat.FormatType <> DevExpress.Utils.FormatType.None Then Return column.DisplayFormat.GetDisplayText(v)
            If TypeOf v Is Date Then
                Dim d = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return Convert.ToString(v)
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

        Public Function GetChildRowCount(ByVal groupRowHandle As Integer) As Integer
            Dim g = GetGroup(groupRowHandle)
            Return If(g Is Nothing, 0, g.LastHandle - g.FirstHandle + 1)
        End Function

        Public Function GetGroupRowValue(ByVal groupRowHandle As Integer) As Object
            Dim g = GetGroup(groupRowHandle)
            Return If(g Is Nothing, Nothing, g.Value)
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
                ' Focusing a row selects it alone.
                mSelected.Clear()
                mSelectedCells.Clear()
                If value >= 0 Then mSelected.Add(RowKey(mRows(value)))
                SetFocusedRow(value)
                DataChanged(False)
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' Moves the focus (the grid's own moves come here too) and raises FocusedRowChanged.
        Protected Sub SetFocusedRow(ByVal rowHandle As Integer)
            If rowHandle = mFocused Then Return
            Dim prev = mFocused
            mFocused = rowHandle
            mFocusedKey = If(rowHandle >= 0 AndAlso rowHandle < mRows.Count, RowKey(mRows(rowHandle)), Nothing)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, rowHandle))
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
            Return mDisplay.Where(Function(h) h >= 0 AndAlso keys.Contains(RowKey(mRows(h)))).ToArray()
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
            SelectionChangedByCode()
        End Sub

        Public Sub UnselectRow(ByVal rowHandle As Integer)
            If Not IsDataRow(rowHandle) Then Return
            Dim key = RowKey(mRows(rowHandle))
            mSelected.Remove(key)
            mSelectedCells.RemoveAll(Function(c) Object.Equals(c.Key, key))
            SelectionChangedByCode()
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

        Private Sub SelectionChangedByCode()
            DataChanged(False)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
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
        Protected Sub SetSelectionFromGrid(ByVal rows As IEnumerable(Of Integer), ByVal cells As IEnumerable(Of GridCell))
            mSelected.Clear()
            mSelectedCells.Clear()
            For Each h In rows
                If IsDataRow(h) Then mSelected.Add(RowKey(mRows(h)))
            Next
            For Each c In cells
                If IsDataRow(c.RowHandle) Then mSelectedCells.Add(New KeyValuePair(Of Object, GridColumn)(RowKey(mRows(c.RowHandle)), c.Column))
            Next
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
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

#Region "Editing"
        Protected Function RaiseShowingEditor() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            If Not e.Cancel Then RaiseEvent ShownEditor(Me, EventArgs.Empty)
            Return Not e.Cancel
        End Function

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
