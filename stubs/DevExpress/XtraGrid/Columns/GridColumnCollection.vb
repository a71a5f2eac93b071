' Stand-in for DevExpress.XtraGrid.Columns.GridColumnCollection: the columns of a view, found by
' place or by field name.
Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)

        Private ReadOnly mView As Views.Base.ColumnView

        Friend Sub New(ByVal view As Views.Base.ColumnView)
            mView = view
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            For Each c In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Function ColumnByName(ByVal columnName As String) As GridColumn
            For Each c In Me
                If c.Name = columnName Then Return c
            Next
            Return Nothing
        End Function

        Public Sub AddRange(ByVal columns As GridColumn())
            mView.BeginUpdate()
            Try
                For Each c In columns
                    Add(c)
                Next
            Finally
                mView.EndUpdate()
            End Try
        End Sub

        Public Function AddField(ByVal fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName, .Name = "col" & fieldName}
            Add(c)
            Return c
        End Function

        Public Function AddVisible(ByVal fieldName As String) As GridColumn
            Return AddVisible(fieldName, fieldName)
        End Function

        Public Function AddVisible(ByVal fieldName As String, ByVal caption As String) As GridColumn
            Dim c = AddField(fieldName)
            c.Caption = caption
            c.Visible = True
            Return c
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.SetView(mView)
            mView.ColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim c = Me(index)
            MyBase.RemoveItem(index)
            mView.ColumnRemoved(c)
            c.SetView(Nothing)
            mView.ColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            Dim cols = Me.ToList()
            MyBase.ClearItems()
            For Each c In cols
                mView.ColumnRemoved(c)
                c.SetView(Nothing)
            Next
            mView.ColumnsChanged()
        End Sub
    End Class
End Namespace
