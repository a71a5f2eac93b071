' Stand-in for DevExpress.XtraCharts.ChartTitleCollection: the titles of a chart.
Namespace DevExpress.XtraCharts
    Public Class ChartTitleCollection
        Inherits List(Of ChartTitle)

        Public Overloads Sub AddRange(ByVal titles As ChartTitle())
            MyBase.AddRange(titles)
        End Sub

        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub
    End Class
End Namespace
