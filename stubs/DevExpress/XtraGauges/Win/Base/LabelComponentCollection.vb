' Stand-in for DevExpress.XtraGauges.Win.Base.LabelComponentCollection: the texts of a gauge.
Namespace DevExpress.XtraGauges.Win.Base
    Public Class LabelComponentCollection
        Inherits ObjectModel.Collection(Of LabelComponent)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal labels As LabelComponent())
            For Each l In labels
                Add(l)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As LabelComponent)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
