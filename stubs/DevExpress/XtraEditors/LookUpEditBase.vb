' Stand-in for DevExpress.XtraEditors.LookUpEditBase: an editor whose value is looked up in a
' list (Properties.DataSource): it holds the ValueMember of a row and shows its DisplayMember.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEditBase
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        ' The text typed stands for the row that shows it.
        Protected Overrides Function ParseEditText(ByVal text As String) As Object
            If text = "" Then Return Nothing
            Dim v = Properties.GetKeyValueByDisplayText(text)
            Return If(v, EditValue)
        End Function

        ' The row of the data source that holds the value.
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        ' The value of a field in the row that holds the editor's value.
        Public Function GetColumnValue(ByVal fieldName As String) As Object
            Return Properties.GetFieldValue(GetSelectedDataRow(), fieldName)
        End Function

        ' The place of the value's row in the data source; setting it picks that row.
        Public Property ItemIndex As Integer
            Get
                Return Properties.GetDataSourceRowIndexByKeyValue(EditValue)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Properties.RowCount Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.GetDataSourceValue(Properties.ValueMember, value)
                End If
            End Set
        End Property

        ' A new list or new members: the value is shown again.
        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            UpdateDisplayText()
        End Sub
    End Class
End Namespace
