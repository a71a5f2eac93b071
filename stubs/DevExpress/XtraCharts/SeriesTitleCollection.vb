' Stand-in for DevExpress.XtraCharts.SeriesTitleCollection: the titles of a series view.
Namespace DevExpress.XtraCharts
    Public Class SeriesTitleCollection
        Inherits List(Of SeriesTitle)

        Public Overloads Sub AddRange(ByVal titles As SeriesTitle())
            MyBase.AddRange(titles)
        End Sub
    End Class
End Namespace
