' Stand-in for DevExpress.XtraCharts.SeriesCollection: the series of a chart, by index or name.
Namespace DevExpress.XtraCharts
    Public Class SeriesCollection
        Implements IEnumerable(Of Series)

        Private ReadOnly mChart As ChartControl
        Private ReadOnly mItems As New List(Of Series)

        Friend Sub New(ByVal chart As ChartControl)
            mChart = chart
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Series
            Get
                Return mItems(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Series
            Get
                Return mItems.Find(Function(s) s.Name = name)
            End Get
        End Property

        Public Function Add(ByVal series As Series) As Integer
            mItems.Add(series)
            series.Chart = mChart
            mChart.SeriesAdded(series)
            Return mItems.Count - 1
        End Function

        Public Sub AddRange(ByVal series As Series())
            For Each s As Series In series
                Add(s)
            Next
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal series As Series)
            mItems.Insert(index, series)
            series.Chart = mChart
            mChart.SeriesAdded(series)
        End Sub

        Public Sub Remove(ByVal series As Series)
            mItems.Remove(series)
            mChart.Invalidate()
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            mItems.RemoveAt(index)
            mChart.Invalidate()
        End Sub

        Public Sub Clear()
            mItems.Clear()
            mChart.Invalidate()
        End Sub

        Public Function Contains(ByVal series As Series) As Boolean
            Return mItems.Contains(series)
        End Function

        Public Function IndexOf(ByVal series As Series) As Integer
            Return mItems.IndexOf(series)
        End Function

        Public Function ToArray() As Series()
            Return mItems.ToArray()
        End Function

        ''' <summary>
        ''' This is empty in this stub, so changes are not held back, whereas DevExpress holds
        ''' updates until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            mChart.Invalidate()
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Series) Implements IEnumerable(Of Series).GetEnumerator
            Return CType(mItems.ToArray(), IEnumerable(Of Series)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
