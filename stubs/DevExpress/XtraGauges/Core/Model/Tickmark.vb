' Stand-in for the tick marks of a gauge scale (MajorTickmark, MinorTickmark): their looks.
Namespace DevExpress.XtraGauges.Core.Model
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Tickmark
        Public Property FormatString As String = "{0}"
        Public Property ShapeOffset As Single
        Public Property ShapeType As TickmarkShapeType = TickmarkShapeType.Default
        Public Property ShowText As Boolean = True
        Public Property ShowTick As Boolean = True
        Public Property TextOffset As Single
    End Class
End Namespace
