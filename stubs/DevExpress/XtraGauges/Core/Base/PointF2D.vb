' Stand-in for DevExpress.XtraGauges.Core.Base.PointF2D: a point of a gauge's model space.
Namespace DevExpress.XtraGauges.Core.Base
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Structure PointF2D
        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Structure
End Namespace
