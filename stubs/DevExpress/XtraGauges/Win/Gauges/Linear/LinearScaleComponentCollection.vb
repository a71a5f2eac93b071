' Stand-in for the scales of a linear gauge.
Namespace DevExpress.XtraGauges.Win.Gauges.Linear
    Public Class LinearScaleComponentCollection
        Inherits ObjectModel.Collection(Of LinearScaleComponent)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal scales As LinearScaleComponent())
            For Each s In scales
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As LinearScaleComponent)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
