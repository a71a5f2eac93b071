' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit: the settings of a
' look-up editor and the columns of its drop-down list.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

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

        ' The text of a row in the drop-down list: its visible columns (or its DisplayMember).
        Friend Function GetRowText(ByVal row As Object) As String
            Dim visibles = mColumns.Where(Function(c) c.Visible).ToList()
            If visibles.Count = 0 Then Return Convert.ToString(GetFieldValue(row, DisplayMember))
            Return String.Join("   ", visibles.Select(Function(c) Convert.ToString(GetFieldValue(row, c.FieldName))))
        End Function
    End Class
End Namespace
