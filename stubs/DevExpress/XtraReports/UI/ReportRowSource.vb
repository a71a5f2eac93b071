' Part of the XtraReports stand-in: the rows that a report or detail report prints (DataRowView,
' DataRow or plain objects) and the row being printed, read by bindings, GetCurrentColumnValue,
' group fields and calculated fields.
Namespace DevExpress.XtraReports.UI
    ''' <summary>
    ''' Holds a copied list of report rows (DataRowView, DataRow or plain objects) and a Position
    ''' that starts at -1, so Current is Nothing until Position is set. Field lookups try the whole
    ''' name first, then the part after the last dot. They check the table's columns, or for plain
    ''' objects the property descriptors cached from the first row looked up. Sort orders the rows
    ''' stably by the GroupField keys, with null values lowest, and Filter drops rows in place.
    ''' </summary>
    Friend Class ReportRowSource
        Private ReadOnly mRows As List(Of Object)
        Private mProperties As PropertyDescriptorCollection

        Public Sub New(ByVal rows As IEnumerable)
            mRows = New List(Of Object)
            For Each r As Object In rows
                mRows.Add(r)
            Next
            Position = -1
        End Sub

        Public Property Position As Integer

        Public ReadOnly Property Count As Integer
            Get
                Return mRows.Count
            End Get
        End Property

        Public ReadOnly Property Rows As List(Of Object)
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property Current As Object
            Get
                If Position < 0 OrElse Position >= mRows.Count Then Return Nothing
                Return mRows(Position)
            End Get
        End Property

        Public Function HasField(ByVal field As String) As Boolean
            If mRows.Count = 0 Then Return False
            Return FindField(mRows(Math.Max(0, Math.Min(Position, mRows.Count - 1))), field) IsNot Nothing
        End Function

        Public Function GetValue(ByVal field As String) As Object
            Return GetValue(Current, field)
        End Function

        ' The value of a field of a row; "TABLE.COLUMN" names are tried whole, then by the column.
        Public Function GetValue(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing Then Return Nothing
            Dim name As String = FindField(row, field)
            If name Is Nothing Then Return Nothing
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return drv(name)
            Dim dr As DataRow = TryCast(row, DataRow)
            If dr IsNot Nothing Then Return dr(name)
            Dim p As PropertyDescriptor = Properties(row).Find(name, True)
            If p Is Nothing Then Return Nothing
            Return p.GetValue(row)
        End Function

        Private Function FindField(ByVal row As Object, ByVal field As String) As String
            If String.IsNullOrEmpty(field) Then Return Nothing
            Dim candidates As New List(Of String) From {field}
            If field.Contains(".") Then candidates.Add(field.Substring(field.LastIndexOf("."c) + 1))
            For Each name As String In candidates
                Dim table As DataTable = Nothing
                If TypeOf row Is DataRowView Then table = CType(row, DataRowView).Row.Table
                If TypeOf row Is DataRow Then table = CType(row, DataRow).Table
                If table IsNot Nothing Then
                    If table.Columns.Contains(name) Then Return name
                ElseIf Properties(row).Find(name, True) IsNot Nothing Then
                    Return name
                End If
            Next
            Return Nothing
        End Function

        Private Function Properties(ByVal row As Object) As PropertyDescriptorCollection
            If mProperties Is Nothing Then mProperties = TypeDescriptor.GetProperties(row)
            Return mProperties
        End Function

        ' Sorts the rows on the given fields (stable, as a report groups them).
        Public Sub Sort(ByVal fields As IList(Of GroupField))
            Dim keys As New List(Of GroupField)
            For Each f As GroupField In fields
                If f.SortOrder <> XRColumnSortOrder.None AndAlso Not String.IsNullOrEmpty(f.FieldName) Then keys.Add(f)
            Next
            If keys.Count = 0 OrElse mRows.Count < 2 Then Return
            Dim indexed As New List(Of KeyValuePair(Of Integer, Object))
            For i As Integer = 0 To mRows.Count - 1
                indexed.Add(New KeyValuePair(Of Integer, Object)(i, mRows(i)))
            Next
            indexed.Sort(Function(a, b)
                             For Each k As GroupField In keys
                                 Dim c As Integer = CompareValues(GetValue(a.Value, k.FieldName), GetValue(b.Value, k.FieldName))
                                 If c <> 0 Then Return If(k.SortOrder = XRColumnSortOrder.Descending, -c, c)
                             Next
                             Return a.Key.CompareTo(b.Key)
                         End Function)
            mRows.Clear()
            For Each kv As KeyValuePair(Of Integer, Object) In indexed
                mRows.Add(kv.Value)
            Next
        End Sub

        Public Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim aNull As Boolean = a Is Nothing OrElse a Is DBNull.Value
            Dim bNull As Boolean = b Is Nothing OrElse b Is DBNull.Value
            If aNull OrElse bNull Then Return If(aNull, 0, 1) - If(bNull, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            End If
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function

        Public Sub Filter(ByVal predicate As Func(Of Object, Boolean))
            mRows.RemoveAll(Function(r) Not predicate(r))
        End Sub
    End Class
End Namespace
