' Stand-in for DevExpress.XtraCharts.SeriesPoint: a point of a series: its argument (text, number
' or date) and its values.
Namespace DevExpress.XtraCharts
    Public Class SeriesPoint
        Inherits ChartElement

        Private mArgument As Object

        Public Sub New()
            Values = New Double() {0}
        End Sub

        Public Sub New(ByVal argument As Object, ByVal ParamArray values As Double())
            mArgument = argument
            Me.Values = If(values, New Double() {})
        End Sub

        Public Sub New(ByVal argument As Object, ByVal values As Object())
            mArgument = argument
            Me.Values = values.Select(Function(v) If(v Is Nothing OrElse v Is DBNull.Value, 0.0, Convert.ToDouble(v))).ToArray()
        End Sub

        Public Sub New(ByVal argument As Date, ByVal ParamArray values As Double())
            Me.New(CObj(argument), values)
        End Sub

        Public Sub New(ByVal argument As Double, ByVal ParamArray values As Double())
            Me.New(CObj(argument), values)
        End Sub

        Public Property Values As Double()
        Public Property Color As Color = Color.Empty
        Public Property IsEmpty As Boolean

        Public Property Argument As String
            Get
                If mArgument Is Nothing Then Return ""
                If TypeOf mArgument Is Date Then Return CDate(mArgument).ToString()
                Return Convert.ToString(mArgument)
            End Get
            Set(ByVal value As String)
                mArgument = value
            End Set
        End Property

        ' The argument as a layout file keeps it (dates and numbers in the invariant culture).
        Public Property ArgumentSerializable As String
            Get
                If mArgument Is Nothing Then Return ""
                Return Convert.ToString(mArgument, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(ByVal value As String)
                Argument = value
            End Set
        End Property

        ' The values as a layout file keeps them: separated by semicolons, invariant culture.
        Public Property ValuesSerializable As String
            Get
                Return String.Join(";", Values.Select(Function(v) v.ToString(Globalization.CultureInfo.InvariantCulture)))
            End Get
            Set(ByVal value As String)
                Values = value.Split(";"c).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
            End Set
        End Property

        Public ReadOnly Property ArgumentValue As Object
            Get
                Return mArgument
            End Get
        End Property

        Public Property NumericalArgument As Double
            Get
                Dim d As Double
                If TypeOf mArgument Is Date Then Return CDate(mArgument).ToOADate()
                If mArgument IsNot Nothing AndAlso Double.TryParse(Convert.ToString(mArgument), d) Then Return d
                Return 0
            End Get
            Set(ByVal value As Double)
                mArgument = value
            End Set
        End Property

        Public Property DateTimeArgument As Date
            Get
                If TypeOf mArgument Is Date Then Return CDate(mArgument)
                Dim d As Date
                If mArgument IsNot Nothing AndAlso Date.TryParse(Convert.ToString(mArgument), d) Then Return d
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                mArgument = value
            End Set
        End Property

        Public Function GetValue(ByVal valueLevel As ValueLevel) As Double
            Dim i As Integer = CInt(valueLevel)
            If Values Is Nothing OrElse i >= Values.Length Then Return 0
            Return Values(i)
        End Function

        Public Overrides Function Clone() As Object
            Dim p As SeriesPoint = CType(MyBase.Clone(), SeriesPoint)
            p.Values = CType(Values.Clone(), Double())
            Return p
        End Function
    End Class
End Namespace
