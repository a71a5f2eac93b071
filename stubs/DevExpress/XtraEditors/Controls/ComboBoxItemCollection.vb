' Stand-in for DevExpress.XtraEditors.Controls.ComboBoxItemCollection: the items of a combo box
' editor (any objects; the editor shows their text).
Namespace DevExpress.XtraEditors.Controls
    Public Class ComboBoxItemCollection
        Inherits ObjectModel.Collection(Of Object)

        Public Event CollectionChanged As EventHandler

        Private mUpdating As Integer

        Public Shadows Function Add(ByVal item As Object) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function

        Public Sub AddRange(ByVal items As Object())
            BeginUpdate()
            Try
                For Each i In items
                    MyBase.Add(i)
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
            If mUpdating = 0 Then OnCollectionChanged()
        End Sub

        Protected Sub OnCollectionChanged()
            If mUpdating = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Object)
            MyBase.InsertItem(index, item)
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnCollectionChanged()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As Object)
            MyBase.SetItem(index, item)
            OnCollectionChanged()
        End Sub
    End Class
End Namespace
