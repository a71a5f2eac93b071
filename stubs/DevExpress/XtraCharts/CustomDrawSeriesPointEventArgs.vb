' Stand-in for DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs: lets code change the label
' text or the drawing options (colour, fill) of a point before it is drawn.
Namespace DevExpress.XtraCharts
    Public Delegate Sub CustomDrawSeriesPointEventHandler(ByVal sender As Object, ByVal e As CustomDrawSeriesPointEventArgs)

    Public Class CustomDrawSeriesPointEventArgs
        Inherits EventArgs

        Public Sub New(ByVal series As Series, ByVal point As SeriesPoint, ByVal labelText As String, ByVal drawOptions As DrawOptions)
            Me.Series = series
            Me.SeriesPoint = point
            Me.LabelText = labelText
            Me.SeriesDrawOptions = drawOptions
        End Sub

        Public ReadOnly Property Series As Series
        Public ReadOnly Property SeriesPoint As SeriesPoint
        Public Property LabelText As String
        Public Property LegendText As String = ""
        Public ReadOnly Property SeriesDrawOptions As DrawOptions
    End Class
End Namespace
