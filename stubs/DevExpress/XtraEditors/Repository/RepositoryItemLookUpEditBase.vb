' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase: the settings of a
' look-up editor: the list it looks values up in (DataSource), the field that holds the value
' (ValueMember) and the field that is shown (DisplayMember).
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEditBase
        End Function

        Private mDataSource As Object
        Private mDisplayMember As String = ""
        Private mValueMember As String = ""

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                Dim ancienne = TryCast(GetList(), IBindingList)
                If ancienne IsNot Nothing Then RemoveHandler ancienne.ListChanged, AddressOf ListeModifiee
                mDataSource = value
                ' The list's rows may come or change later: the value is shown again then.
                Dim nouvelle = TryCast(GetList(), IBindingList)
                If nouvelle IsNot Nothing Then AddHandler nouvelle.ListChanged, AddressOf ListeModifiee
                OnPropertiesChanged()
            End Set
        End Property

        Private Sub ListeModifiee(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            OnPropertiesChanged()
        End Sub

        Public Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(ByVal value As String)
                mDisplayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(ByVal value As String)
                mValueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Event ProcessNewValue As ProcessNewValueEventHandler

        Public Property DropDownRows As Integer = 7
        Public Property PopupWidth As Integer

        ' The rows of the data source (the rows of a table's default view).
        Public Function GetList() As IList
            If mDataSource Is Nothing Then Return Nothing
            Return ListBindingHelper.GetList(mDataSource)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Dim l = GetList()
                Return If(l Is Nothing, 0, l.Count)
            End Get
        End Property

        ' The value of a field in a row of the data source; with no field name, the row itself.
        Public Function GetFieldValue(ByVal row As Object, ByVal fieldName As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(fieldName) Then Return row
            Dim pd = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        ' The index of the row whose ValueMember holds the value; -1 when there is none.
        Public Function GetDataSourceRowIndexByKeyValue(ByVal keyValue As Object) As Integer
            Dim l = GetList()
            If l Is Nothing OrElse keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return -1
            For i = 0 To l.Count - 1
                If SameValue(GetFieldValue(l(i), ValueMember), keyValue) Then Return i
            Next
            Return -1
        End Function

        Public Function GetDataSourceRowByKeyValue(ByVal keyValue As Object) As Object
            Dim i = GetDataSourceRowIndexByKeyValue(keyValue)
            Return If(i < 0, Nothing, GetList()(i))
        End Function

        Public Function GetDataSourceValue(ByVal fieldName As String, ByVal rowIndex As Integer) As Object
            Dim l = GetList()
            If l Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= l.Count Then Return Nothing
            Return GetFieldValue(l(rowIndex), fieldName)
        End Function

        Public Function GetDisplayValueByKeyValue(ByVal keyValue As Object) As Object
            Return GetFieldValue(GetDataSourceRowByKeyValue(keyValue), DisplayMember)
        End Function

        ' The value of the row whose DisplayMember shows the text.
        Public Function GetKeyValueByDisplayText(ByVal displayText As String) As Object
            Dim l = GetList()
            If l Is Nothing Then Return Nothing
            For Each row In l
                If String.Equals(Convert.ToString(GetFieldValue(row, DisplayMember)), displayText, StringComparison.CurrentCultureIgnoreCase) Then
                    Return GetFieldValue(row, ValueMember)
                End If
            Next
            Return Nothing
        End Function

        ' The text of the row that holds the value; NullText when no row holds it.
        Public Overrides Function GetDisplayText(ByVal editValue As Object) As String
            Dim row = GetDataSourceRowByKeyValue(editValue)
            If row Is Nothing Then Return NullText
            Return Convert.ToString(GetFieldValue(row, DisplayMember))
        End Function

        ' A text that matches no row: the handlers may add a row for it.
        Friend Function RaiseProcessNewValue(ByVal sender As Object, ByVal displayValue As Object) As ProcessNewValueEventArgs
            Dim e As New ProcessNewValueEventArgs(displayValue)
            RaiseEvent ProcessNewValue(sender, e)
            Return e
        End Function

        ' Values read from a database and values typed in code match across number types.
        Friend Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse TypeOf a Is DBNull OrElse TypeOf b Is DBNull Then Return False
            If TypeOf a Is IConvertible AndAlso TypeOf b Is IConvertible AndAlso
               Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Try
                    Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
                Catch ex As Exception
                    Return False
                End Try
            End If
            Return False
        End Function
    End Class
End Namespace
