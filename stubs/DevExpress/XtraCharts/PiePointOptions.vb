' Stand-in for DevExpress.XtraCharts.PiePointOptions: what the label of a pie slice shows, its values possibly as percentages.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' If ValueAsPercent, no Pattern and total nonzero, values show as shares of total.
    ''' </summary>
    Public Class PiePointOptions
        Inherits PointOptions

        Public Property PercentOptions As New PercentOptions

        Friend Overrides Function GetText(ByVal series As Series, ByVal point As SeriesPoint, ByVal total As Double) As String
            If PercentOptions.ValueAsPercent AndAlso total <> 0 AndAlso String.IsNullOrEmpty(Pattern) Then
                Dim share As String = (point.GetValue(ValueLevel.Value) / total).ToString("P" & PercentOptions.PercentageAccuracy.ToString())
                If PointView = PointView.ArgumentAndValues Then Return point.Argument & ": " & share
                If PointView = PointView.Argument Then Return point.Argument
                Return share
            End If
            Return MyBase.GetText(series, point, total)
        End Function
    End Class
End Namespace
