' Stand-in for DevExpress.XtraBars.Bars: the bars of a bar manager.
Namespace DevExpress.XtraBars
    Public Class Bars
        Implements IEnumerable

        Private ReadOnly mManager As BarManager
        Private ReadOnly mList As New List(Of Bar)

        Friend Sub New(ByVal manager As BarManager)
            mManager = manager
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Bar
            Get
                Return mList(index)
            End Get
        End Property

        ' The bar with this BarName, or Nothing.
        Default Public ReadOnly Property Item(ByVal barName As String) As Bar
            Get
                Return mList.Find(Function(b) b.BarName = barName)
            End Get
        End Property

        Public Function Add(ByVal bar As Bar) As Integer
            If Not mList.Contains(bar) Then
                If bar.Manager IsNot Nothing Then bar.Manager.Bars.Remove(bar)
                mList.Add(bar)
                bar.SetManager(mManager)
                mManager.BarAdded(bar)
            End If
            Return mList.IndexOf(bar)
        End Function

        Public Sub AddRange(ByVal bars As Bar())
            For Each bar As Bar In bars
                Add(bar)
            Next
        End Sub

        Public Sub Remove(ByVal bar As Bar)
            If mList.Remove(bar) Then bar.SetManager(Nothing)
        End Sub

        Public Sub Clear()
            For Each bar As Bar In mList.ToArray()
                Remove(bar)
            Next
        End Sub

        Public Function Contains(ByVal bar As Bar) As Boolean
            Return mList.Contains(bar)
        End Function

        Public Function IndexOf(ByVal bar As Bar) As Integer
            Return mList.IndexOf(bar)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
