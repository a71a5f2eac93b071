' Stand-in for DevExpress.XtraGauges.Core.Model.IIndicatorState: a state that a state indicator
' can show.
Namespace DevExpress.XtraGauges.Core.Model
    Public Interface IIndicatorState
        Property Name As String
        Property ShapeType As StateIndicatorShapeType
    End Interface
End Namespace
