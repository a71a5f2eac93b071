' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit: the settings of a
' look-up editor and the columns of its drop-down list.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        ' The editor that these settings make (a grid cell's editor).
        Public Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEdit
        End Function

        Private ReadOnly mColumns As New LookUpColumnInfoCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Columns As LookUpColumnInfoCollection
            Get
                Return mColumns
            End Get
        End Property

        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property AutoSearchColumnIndex As Integer
        Public Property SearchMode As SearchMode = SearchMode.AutoFilter
        Public Property BestFitMode As BestFitMode = BestFitMode.None
        Public Property HeaderClickMode As HeaderClickMode = HeaderClickMode.Sorting
        Public Property BestFitRowCount As Integer
        Public Property SortColumnIndex As Integer
        Public Property PopupFormMinSize As Size
        Public Property PopupResizeMode As ResizeMode = ResizeMode.Default
        Public Property KeyMember As String = ""
        Public Property AllowNullInput As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        ' The place in the data source of the first row whose field holds the value.
        Public Function GetDataSourceRowIndex(ByVal fieldName As String, ByVal value As Object) As Integer
            Dim l = GetList()
            If l Is Nothing Then Return -1
            For i = 0 To l.Count - 1
                If SameValue(GetFieldValue(l(i), fieldName), value) Then Return i
            Next
            Return -1
        End Function

        ' The text of a row in the drop-down list: its visible columns (or its DisplayMember).
        Friend Function GetRowText(ByVal row As Object) As String
            Dim visibles = mColumns.Where(Function(c) c.Visible).ToList()
            If visibles.Count = 0 Then Return Convert.ToString(GetFieldValue(row, DisplayMember))
            Return String.Join("   ", visibles.Select(Function(c) Convert.ToString(GetFieldValue(row, c.FieldName))))
        End Function
    End Class
End Namespace
