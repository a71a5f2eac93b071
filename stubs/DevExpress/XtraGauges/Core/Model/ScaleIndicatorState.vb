' Stand-in for DevExpress.XtraGauges.Core.Model.ScaleIndicatorState: the state that a scale state
' indicator shows while its scale's value is in [StartValue, StartValue + IntervalLength].
Namespace DevExpress.XtraGauges.Core.Model
    Public Class ScaleIndicatorState
        Implements IIndicatorState

        Public Property Name As String = "" Implements IIndicatorState.Name
        Public Property ShapeType As StateIndicatorShapeType Implements IIndicatorState.ShapeType
        Public Property StartValue As Single
        Public Property IntervalLength As Single

        Public Function Contains(ByVal value As Single) As Boolean
            Return value >= StartValue AndAlso value <= StartValue + IntervalLength
        End Function
    End Class
End Namespace
