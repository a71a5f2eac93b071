' Stand-in for DevExpress.XtraCharts.Series: a named series of points of a chart, added by code or
' filled from the chart's (or its own) data source through its data fields.
Namespace DevExpress.XtraCharts
    Public Class Series
        Inherits SeriesBase

        Private mPoints As New SeriesPointCollection
        Private mDataSource As Object

        Public Sub New()
            mPoints.Owner = Me
        End Sub

        Public Sub New(ByVal name As String, ByVal viewType As ViewType)
            Me.New()
            Me.Name = name
            View = SeriesViewFactory.Create(viewType)
        End Sub

        Public Property Name As String = ""

        Public ReadOnly Property Points As SeriesPointCollection
            Get
                Return mPoints
            End Get
        End Property

        ' A data source of the series itself (else the chart's).
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                ' Only this setter binds the series. Data fields set afterwards do not refill the
                ' points in this stub, unlike DevExpress, which rebinds when a data member
                ' changes.
                BindTo(value)
            End Set
        End Property

        ' Fills the points from the rows of a data source, one point a row, when the series has
        ' its data fields.
        Friend Sub BindTo(ByVal source As Object)
            If String.IsNullOrEmpty(ArgumentDataMember) OrElse ValueDataMembers.Count = 0 Then Return
            mPoints.Clear()
            If source Is Nothing Then Return
            Dim list As IList = ListBindingHelper.GetList(source, "")
            If list Is Nothing Then Return
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
            Dim argProp As PropertyDescriptor = props.Find(ArgumentDataMember, True)
            If argProp Is Nothing Then Return
            Dim valueProps As List(Of PropertyDescriptor) = ValueDataMembers.Select(Function(m) props.Find(m, True)).ToList()
            For Each item As Object In list
                Dim values As Double() = valueProps.Select(Function(p) ToDouble(If(p Is Nothing, Nothing, p.GetValue(item)))).ToArray()
                mPoints.Add(New SeriesPoint(argProp.GetValue(item), values) With {.Tag = item})
            Next
            If SeriesPointsSorting <> SortingMode.None Then
                mPoints.Sort(Function(a, b) If(SeriesPointsSorting = SortingMode.Descending, -1, 1) * SortKey(a).CompareTo(SortKey(b)))
            End If
        End Sub

        Private Function SortKey(ByVal p As SeriesPoint) As IComparable
            If SeriesPointsSortingKey = SeriesPointKey.Argument Then
                If TypeOf p.ArgumentValue Is IComparable Then Return CType(p.ArgumentValue, IComparable)
                Return p.Argument
            End If
            ' Value_2 to Value_4 also sort on the first value in this stub, whereas DevExpress
            ' sorts on the value the key names.
            Return p.GetValue(ValueLevel.Value)
        End Function

        Private Shared Function ToDouble(ByVal value As Object) As Double
            If value Is Nothing OrElse value Is DBNull.Value Then Return 0
            If TypeOf value Is Date Then Return CDate(value).ToOADate()
            Dim d As Double
            If Double.TryParse(Convert.ToString(value), d) Then Return d
            Return 0
        End Function

        Public Overrides Function Clone() As Object
            Dim s As Series = CType(MyBase.Clone(), Series)
            s.mPoints = New SeriesPointCollection With {.Owner = s}
            For Each p As SeriesPoint In mPoints
                s.mPoints.Add(CType(p.Clone(), SeriesPoint))
            Next
            If View IsNot Nothing Then s.View = CType(View.Clone(), SeriesViewBase)
            Return s
        End Function

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
End Namespace
