' Stand-in for DevExpress.XtraEditors.Controls.RadioGroupItemCollection: the choices of a radio
' group, found by the value they stand for.
Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal values As RadioGroupItem())
            For Each i In values
                Items.Add(i)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        ' The place of the item standing for a value; numbers and texts match by their text.
        Public Function GetItemIndexByValue(ByVal value As Object) As Integer
            For i = 0 To Count - 1
                If Object.Equals(Me(i).Value, value) Then Return i
            Next
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            For i = 0 To Count - 1
                If Me(i).Value IsNot Nothing AndAlso Convert.ToString(Me(i).Value) = Convert.ToString(value) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
