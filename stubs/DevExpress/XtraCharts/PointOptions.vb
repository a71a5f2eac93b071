' Stand-in for DevExpress.XtraCharts.PointOptions: what the label of a point shows (argument, values) and how.
Namespace DevExpress.XtraCharts
    Public Class PointOptions
        Inherits ChartElement

        Public Property Pattern As String = ""
        Public Property PointView As PointView = PointView.Values
        Public Property ValueNumericOptions As New NumericOptions
        Public Property ArgumentNumericOptions As New NumericOptions
        Public Property ArgumentDateTimeOptions As New DateTimeOptions
        Public Property ValueDateTimeOptions As New DateTimeOptions
        Public Property Separator As String = ", "

        ' The label text of a point: the pattern with {A} (argument), {V} (value) and {S} (series),
        ' else what PointView names.
        Friend Overridable Function GetText(ByVal series As Series, ByVal point As SeriesPoint, ByVal total As Double) As String
            Dim valueText As String = ValueNumericOptions.FormatValue(point.GetValue(ValueLevel.Value))
            If Not String.IsNullOrEmpty(Pattern) Then
                Return Pattern.Replace("{A}", point.Argument).Replace("{V}", valueText).Replace("{S}", If(series Is Nothing, "", series.Name))
            End If
            Select Case PointView
                Case PointView.Argument : Return point.Argument
                Case PointView.ArgumentAndValues : Return point.Argument & ": " & valueText
                Case PointView.SeriesName : Return If(series Is Nothing, "", series.Name)
                Case Else : Return valueText
            End Select
        End Function
    End Class
End Namespace
