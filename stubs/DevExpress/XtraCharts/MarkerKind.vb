' Stand-in for DevExpress.XtraCharts.MarkerKind: the shape of a point marker.
Namespace DevExpress.XtraCharts
    Public Enum MarkerKind
        Square
        Diamond
        Triangle
        InvertedTriangle
        Circle
        Plus
        Cross
        Star
        Pentagon
        Hexagon
    End Enum
End Namespace
