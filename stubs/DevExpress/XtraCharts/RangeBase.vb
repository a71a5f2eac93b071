' Stand-in for DevExpress.XtraCharts.Range: the shown part of an axis; MinValue/MaxValue are kept as set (Auto off),
' else those of the data shown.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Setting a bound turns Auto off; an unset bound reads from AutoBounds if set.
    ''' </summary>
    Public Class RangeBase
        Inherits ChartElement

        Public Property Auto As Boolean = True
        Public Property SideMarginsEnabled As Boolean = True

        Private mMinValue As Object
        Private mMaxValue As Object

        ' The bounds of the data shown, which an unset range gives (the chart of the axis sets it).
        Friend AutoBounds As Func(Of Object())

        Public Property MinValue As Object
            Get
                If mMinValue Is Nothing AndAlso AutoBounds IsNot Nothing Then Return AutoBounds()(0)
                Return mMinValue
            End Get
            Set(ByVal value As Object)
                mMinValue = value
                Auto = False
            End Set
        End Property

        Public Property MaxValue As Object
            Get
                If mMaxValue Is Nothing AndAlso AutoBounds IsNot Nothing Then Return AutoBounds()(1)
                Return mMaxValue
            End Get
            Set(ByVal value As Object)
                mMaxValue = value
                Auto = False
            End Set
        End Property

        ''' <summary>
        ''' These and the Internal forms read only set bounds, so an unset bound gives no text or
        ''' NaN.
        ''' </summary>
        Public Property MinValueSerializable As String
            Get
                Return Convert.ToString(mMinValue, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(ByVal value As String)
                MinValue = value
            End Set
        End Property

        Public Property MaxValueSerializable As String
            Get
                Return Convert.ToString(mMaxValue, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(ByVal value As String)
                MaxValue = value
            End Set
        End Property

        Public Property MinValueInternal As Double
            Get
                Return ToNumber(mMinValue)
            End Get
            Set(ByVal value As Double)
                MinValue = value
            End Set
        End Property

        Public Property MaxValueInternal As Double
            Get
                Return ToNumber(mMaxValue)
            End Get
            Set(ByVal value As Double)
                MaxValue = value
            End Set
        End Property

        ''' <summary>
        ''' Dates become OLE Automation numbers; nothing or unparseable text gives NaN.
        ''' </summary>
        Friend Shared Function ToNumber(ByVal v As Object) As Double
            If v Is Nothing Then Return Double.NaN
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            Dim d As Double
            If Double.TryParse(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then Return d
            Return Double.NaN
        End Function

        Public Sub SetMinMaxValues(ByVal minValue As Object, ByVal maxValue As Object)
            Me.MinValue = minValue
            Me.MaxValue = maxValue
        End Sub
    End Class
End Namespace
