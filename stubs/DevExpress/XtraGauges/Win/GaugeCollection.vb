' Stand-in for DevExpress.XtraGauges.Win.GaugeCollection: the gauges of a gauge control.
Imports DevExpress.XtraGauges.Base

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeCollection
        Inherits ObjectModel.Collection(Of IGauge)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal gauges As IGauge())
            For Each g In gauges
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As IGauge)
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
