' Stand-in for DevExpress.XtraGauges.Core.Model.StateIndicatorShapeType: the shape of a state
' (the styles the code names).
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum StateIndicatorShapeType
        [Default]
        Style113 = 113
        Style117 = 117
        RoundedCircle
        Quad
    End Enum
End Namespace
