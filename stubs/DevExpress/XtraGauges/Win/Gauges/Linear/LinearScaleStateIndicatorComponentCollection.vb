' Stand-in for the state indicators of a linear gauge.
Namespace DevExpress.XtraGauges.Win.Gauges.Linear
    Public Class LinearScaleStateIndicatorComponentCollection
        Inherits ObjectModel.Collection(Of LinearScaleStateIndicatorComponent)

        Public Sub AddRange(ByVal indicators As LinearScaleStateIndicatorComponent())
            For Each i In indicators
                Add(i)
            Next
        End Sub
    End Class
End Namespace
