' Stand-in for DevExpress.XtraCharts.ConstantLine: a line across the diagram at a value of an axis.
Namespace DevExpress.XtraCharts
    ''' <summary>
    ''' Holds a constant line's settings; AxisValueSerializable reads the value in invariant culture
    ''' and stores a set string unparsed.
    ''' </summary>
    Public Class ConstantLine
        Inherits ChartElement

        Public Property Name As String = ""
        Public Property AxisValue As Object
        Public Property ShowBehind As Boolean = False
        Public Property ShowInLegend As Boolean = True
        Public Property LegendText As String = ""
        Public Property Title As New ConstantLineTitle
        Public Property LineStyle As New LineStyle
        Public Property Color As Color = Color.Empty
        Public Property Visible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Sub New(ByVal name As String, ByVal axisValue As Object)
            Me.Name = name
            Me.AxisValue = axisValue
        End Sub

        Public Property AxisValueSerializable As String
            Get
                Return Convert.ToString(AxisValue, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(ByVal value As String)
                AxisValue = value
            End Set
        End Property
    End Class
End Namespace
