' Stand-in for DevExpress.XtraReports.UI.XRBindingCollection: the data bindings of a report
' control, one a property.
Namespace DevExpress.XtraReports.UI
    ''' <summary>
    ''' Keeps at most one binding per property name: Add removes an existing binding with that name
    ''' and appends the new one at the end. Enumeration walks a copy taken when it starts, so
    ''' removing bindings during a loop does not disturb it.
    ''' </summary>
    Public Class XRBindingCollection
        Implements IEnumerable

        Private ReadOnly mOwner As XRControl
        Private ReadOnly mItems As New List(Of XRBinding)

        Public Sub New(ByVal owner As XRControl)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XRBinding
            Get
                Return mItems(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal propertyName As String) As XRBinding
            Get
                For Each b As XRBinding In mItems
                    If b.PropertyName = propertyName Then Return b
                Next
                Return Nothing
            End Get
        End Property

        Public Sub Add(ByVal binding As XRBinding)
            Dim old As XRBinding = Item(binding.PropertyName)
            If old IsNot Nothing Then mItems.Remove(old)
            mItems.Add(binding)
        End Sub

        Public Function Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String) As XRBinding
            Dim b As New XRBinding(propertyName, dataSource, dataMember)
            Add(b)
            Return b
        End Function

        Public Function Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String) As XRBinding
            Dim b As New XRBinding(propertyName, dataSource, dataMember, formatString)
            Add(b)
            Return b
        End Function

        Public Sub AddRange(ByVal bindings As XRBinding())
            For Each b As XRBinding In bindings
                Add(b)
            Next
        End Sub

        Public Sub Remove(ByVal binding As XRBinding)
            mItems.Remove(binding)
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            mItems.RemoveAt(index)
        End Sub

        Public Sub Clear()
            mItems.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
