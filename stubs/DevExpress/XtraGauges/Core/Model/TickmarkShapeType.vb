' Stand-in for DevExpress.XtraGauges.Core.Model.TickmarkShapeType: the shape of a scale's ticks
' (the styles the code names).
Namespace DevExpress.XtraGauges.Core.Model
    Public Enum TickmarkShapeType
        [Default]
        Style69 = 69
        Style70 = 70
        LongLine
        ShortLine
    End Enum
End Namespace
