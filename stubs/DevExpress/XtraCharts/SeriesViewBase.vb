' Stand-in for DevExpress.XtraCharts.SeriesViewBase: how a series is drawn; each kind of view has its own kind of label.
Namespace DevExpress.XtraCharts
    Public Class SeriesViewBase
        Inherits ChartElement

        Public Property Color As Color = Color.Empty

        Friend Overridable Function CreateLabel() As SeriesLabelBase
            Return New PointSeriesLabel
        End Function

        Friend Function LabelFits(ByVal label As SeriesLabelBase) As Boolean
            Return label.GetType() Is CreateLabel().GetType()
        End Function

        ' The kind of drawing the plain chart uses for this view.
        Friend Overridable ReadOnly Property DrawKind As ViewType
            Get
                Return ViewType.Point
            End Get
        End Property
    End Class
End Namespace
