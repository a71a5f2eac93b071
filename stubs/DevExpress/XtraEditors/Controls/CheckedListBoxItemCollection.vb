' Stand-in for DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection: the items of a
' checked list; values added as they are become items.
Namespace DevExpress.XtraEditors.Controls
    Public Class CheckedListBoxItemCollection
        Inherits ObjectModel.Collection(Of CheckedListBoxItem)

        Public Event CollectionChanged As EventHandler

        Private mUpdating As Integer

        Public Overloads Function Add(ByVal value As Object) As Integer
            Return Add(value, CheckState.Unchecked, True)
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal isChecked As Boolean) As Integer
            Return Add(value, If(isChecked, CheckState.Checked, CheckState.Unchecked), True)
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal state As CheckState) As Integer
            Return Add(value, state, True)
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal state As CheckState, ByVal enabled As Boolean) As Integer
            Dim item = TryCast(value, CheckedListBoxItem)
            If item Is Nothing Then item = New CheckedListBoxItem(value, state, enabled)
            MyBase.Add(item)
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal description As String, ByVal state As CheckState, ByVal enabled As Boolean) As Integer
            MyBase.Add(New CheckedListBoxItem(value, description, state, enabled))
            Return Count - 1
        End Function

        Public Sub AddRange(ByVal items As CheckedListBoxItem())
            BeginUpdate()
            Try
                For Each i In items
                    MyBase.Add(i)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Sub AddRange(ByVal values As Object())
            BeginUpdate()
            Try
                For Each v In values
                    Add(v)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            mUpdating -= 1
            If mUpdating = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnCollectionChanged()
            If mUpdating = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Detach()
            MyBase.RemoveItem(index)
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each i In Me
                i.Detach()
            Next
            MyBase.ClearItems()
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As CheckedListBoxItem)
            Me(index).Detach()
            MyBase.SetItem(index, item)
            OnCollectionChanged()
        End Sub
    End Class
End Namespace
