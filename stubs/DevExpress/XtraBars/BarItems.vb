' Stand-in for DevExpress.XtraBars.BarItems: the items of a bar manager, found by index or by
' Name.
Namespace DevExpress.XtraBars
    Public Class BarItems
        Implements IEnumerable

        Private ReadOnly mManager As BarManager
        Private ReadOnly mList As New List(Of BarItem)

        Friend Sub New(ByVal manager As BarManager)
            mManager = manager
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BarItem
            Get
                Return mList(index)
            End Get
        End Property

        ' The item with this Name, or Nothing.
        Default Public ReadOnly Property Item(ByVal name As String) As BarItem
            Get
                Return mList.Find(Function(i) i.Name = name)
            End Get
        End Property

        Public Function Add(ByVal item As BarItem) As Integer
            If Not mList.Contains(item) Then
                mList.Add(item)
                item.Manager = mManager
            End If
            Return mList.IndexOf(item)
        End Function

        Public Sub AddRange(ByVal items As BarItem())
            For Each item As BarItem In items
                Add(item)
            Next
        End Sub

        Public Sub Remove(ByVal item As BarItem)
            If mList.Remove(item) Then item.Manager = Nothing
        End Sub

        Public Function Contains(ByVal item As BarItem) As Boolean
            Return mList.Contains(item)
        End Function

        Public Function IndexOf(ByVal item As BarItem) As Integer
            Return mList.IndexOf(item)
        End Function

        Public Function FindById(ByVal id As Integer) As BarItem
            Return mList.Find(Function(i) i.Id = id)
        End Function

        Friend Function ToArray() As BarItem()
            Return mList.ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
