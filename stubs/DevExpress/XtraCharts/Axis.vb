' Stand-in for DevExpress.XtraCharts.Axis: an axis of an XY diagram: its range, labels, lines and strips.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Only holds settings: ChartControl.DrawXY reads just the value axis range, so labels, grid
    ''' lines, strips and constant lines set here are not drawn, unlike DevExpress.
    ''' </summary>
    Public MustInherit Class Axis
        Inherits ChartElement

        Public Property Range As New AxisRange
        Public Property Label As New AxisLabel
        Public Property Tickmarks As New Tickmarks
        Public Property Title As New AxisTitle
        Public Property GridLines As New GridLines
        Public Property ScaleBreakOptions As New ScaleBreakOptions
        Public Property NumericOptions As New NumericOptions
        Public Property DateTimeOptions As New DateTimeOptions
        Public Property DateTimeMeasureUnit As DateTimeMeasurementUnit = DateTimeMeasurementUnit.Day
        Public Property DateTimeGridAlignment As DateTimeMeasurementUnit = DateTimeMeasurementUnit.Day
        Public Property Visible As Boolean = True
        Public Property VisibleInPanesSerializable As String = ""
        Public Property GridSpacingAuto As Boolean = True
        Public Property GridSpacing As Double = 1
        Public Property MinorCount As Integer = 2
        Public Property Color As Color = Color.Empty
        Public Property Thickness As Integer = 1
        Public Property Reverse As Boolean = False
        Public Property Alignment As AxisAlignment = AxisAlignment.Near
        Public Property Interlaced As Boolean = False
        Public Property InterlacedColor As Color = Color.Empty

        Private ReadOnly mConstantLines As New ConstantLineCollection
        Private ReadOnly mStrips As New StripCollection

        Public ReadOnly Property ConstantLines As ConstantLineCollection
            Get
                Return mConstantLines
            End Get
        End Property

        Public ReadOnly Property Strips As StripCollection
            Get
                Return mStrips
            End Get
        End Property
    End Class
End Namespace
