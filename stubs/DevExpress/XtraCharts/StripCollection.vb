' Stand-in for DevExpress.XtraCharts.StripCollection: the strips of an axis.
Namespace DevExpress.XtraCharts
    Public Class StripCollection
        Inherits List(Of Strip)

        Public Overloads Sub AddRange(ByVal strips As Strip())
            MyBase.AddRange(strips)
        End Sub
    End Class
End Namespace
