' Stand-in for DevExpress.XtraCharts.SeriesBase: what a series and the series template share: its
' view, label, point options and the data fields (ArgumentDataMember, ValueDataMembers) that fill
' its points from a data source.
Namespace DevExpress.XtraCharts
    Public Class SeriesBase
        Inherits ChartElement

        Private mView As SeriesViewBase
        Private mLabel As SeriesLabelBase
        Private ReadOnly mValueDataMembers As New ValueDataMemberCollection
        Friend Chart As ChartControl

        Public Sub New()
            View = New SideBySideBarSeriesView
        End Sub

        Public Property View As SeriesViewBase
            Get
                Return mView
            End Get
            Set(ByVal value As SeriesViewBase)
                mView = value
                If mView IsNot Nothing AndAlso (mLabel Is Nothing OrElse Not mView.LabelFits(mLabel)) Then mLabel = mView.CreateLabel()
                Changed()
            End Set
        End Property

        Public Property Label As SeriesLabelBase
            Get
                Return mLabel
            End Get
            Set(ByVal value As SeriesLabelBase)
                mLabel = value
            End Set
        End Property

        Public Property ArgumentDataMember As String = ""
        Public Property ArgumentScaleType As ScaleType = ScaleType.Auto
        Public Property ValueScaleType As ScaleType = ScaleType.Numerical
        Public Property PointOptions As PointOptions = New PointOptions
        Public Property LegendPointOptions As PointOptions = New PointOptions
        Public Property SynchronizePointOptions As Boolean = True
        Public Property ShowInLegend As Boolean = True
        Public Property LegendText As String = ""
        Public Property Visible As Boolean = True
        Public Property SeriesPointsSorting As SortingMode = SortingMode.None
        Public Property SeriesPointsSortingKey As SeriesPointKey = SeriesPointKey.Argument
        Public Property LabelsVisibility As Utils.DefaultBoolean = Utils.DefaultBoolean.Default
        Public Property CheckableInLegend As Boolean
        Public Property CheckedInLegend As Boolean = True

        Public ReadOnly Property ValueDataMembers As ValueDataMemberCollection
            Get
                Return mValueDataMembers
            End Get
        End Property

        ' The value fields as the designer writes them: separated by semicolons.
        Public Property ValueDataMembersSerializable As String
            Get
                Return String.Join(";", mValueDataMembers)
            End Get
            Set(ByVal value As String)
                mValueDataMembers.Clear()
                If Not String.IsNullOrEmpty(value) Then mValueDataMembers.AddRange(value.Split(";"c))
            End Set
        End Property

        Friend Sub Changed()
            If Chart IsNot Nothing Then Chart.Invalidate()
        End Sub

        Public Overrides Function Clone() As Object
            Dim s As SeriesBase = CType(MyBase.Clone(), SeriesBase)
            s.Chart = Nothing
            Return s
        End Function
    End Class
End Namespace
