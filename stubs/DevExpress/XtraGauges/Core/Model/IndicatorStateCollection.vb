' Stand-in for DevExpress.XtraGauges.Core.Model.IndicatorStateCollection: the states of a state
' indicator.
Namespace DevExpress.XtraGauges.Core.Model
    Public Class IndicatorStateCollection
        Inherits ObjectModel.Collection(Of IIndicatorState)

        Public Sub AddRange(ByVal states As IIndicatorState())
            For Each s In states
                Add(s)
            Next
        End Sub
    End Class
End Namespace
