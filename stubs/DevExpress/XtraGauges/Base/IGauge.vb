' Stand-in for DevExpress.XtraGauges.Base.IGauge: a gauge shown by a gauge control.
Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
        ' Raised when the gauge must be drawn again.
        Event Changed As EventHandler
        Property Name As String
        Property Bounds As Rectangle
        ' Draws the gauge within its bounds.
        Sub Draw(ByVal g As Graphics)
    End Interface
End Namespace
