' Stand-in for DevExpress.XtraReports.UI.XRControlCollection: the child controls of a report
' control or band, in print order. Adding a control makes this control its parent.
Namespace DevExpress.XtraReports.UI
    Public Class XRControlCollection
        Implements IEnumerable

        Private ReadOnly mOwner As XRControl
        Protected ReadOnly mItems As New List(Of XRControl)

        Public Sub New(ByVal owner As XRControl)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XRControl
            Get
                Return mItems(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As XRControl
            Get
                For Each c As XRControl In mItems
                    If c.Name = name Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Function Add(ByVal control As XRControl) As Integer
            If control Is Nothing Then Return -1
            If control.mParent IsNot Nothing AndAlso control.mParent IsNot mOwner Then control.mParent.Controls.Remove(control)
            If Not mItems.Contains(control) Then mItems.Add(control)
            control.mParent = mOwner
            Return mItems.IndexOf(control)
        End Function

        Public Sub AddRange(ByVal controls As XRControl())
            For Each c As XRControl In controls
                Add(c)
            Next
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal control As XRControl)
            If control.mParent IsNot Nothing AndAlso control.mParent IsNot mOwner Then control.mParent.Controls.Remove(control)
            mItems.Remove(control)
            mItems.Insert(Math.Min(index, mItems.Count), control)
            control.mParent = mOwner
        End Sub

        Public Sub Remove(ByVal control As XRControl)
            If mItems.Remove(control) Then control.mParent = Nothing
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            Remove(mItems(index))
        End Sub

        Public Sub Clear()
            For Each c As XRControl In mItems
                c.mParent = Nothing
            Next
            mItems.Clear()
        End Sub

        Public Function Contains(ByVal control As XRControl) As Boolean
            Return mItems.Contains(control)
        End Function

        Public Function IndexOf(ByVal control As XRControl) As Integer
            Return mItems.IndexOf(control)
        End Function

        Friend Sub MoveToEnd(ByVal control As XRControl)
            If mItems.Remove(control) Then mItems.Add(control)
        End Sub

        Friend Sub MoveToStart(ByVal control As XRControl)
            If mItems.Remove(control) Then mItems.Insert(0, control)
        End Sub

        Friend Function ToArray() As XRControl()
            Return mItems.ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mItems.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
