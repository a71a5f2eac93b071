' Stand-in for DevExpress.XtraBars.BarDockControls: the four sides of a bar manager's form. A
' side added without a Dock takes the next one in the order the designer writes them: top,
' bottom, left, right.
Namespace DevExpress.XtraBars
    Public Class BarDockControls
        Implements IEnumerable

        Private Shared ReadOnly DesignerOrder As BarDockStyle() = {BarDockStyle.Top, BarDockStyle.Bottom, BarDockStyle.Left, BarDockStyle.Right}

        Private ReadOnly mManager As BarManager
        Private ReadOnly mList As New List(Of BarDockControl)

        Friend Sub New(ByVal manager As BarManager)
            mManager = manager
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BarDockControl
            Get
                Return mList(index)
            End Get
        End Property

        ' The side with this dock style, or Nothing.
        Default Public ReadOnly Property Item(ByVal dockStyle As BarDockStyle) As BarDockControl
            Get
                Return mList.Find(Function(d) d.DockStyle = dockStyle)
            End Get
        End Property

        Public Sub Add(ByVal dockControl As BarDockControl)
            If mList.Contains(dockControl) Then Return
            If dockControl.Dock = DockStyle.None AndAlso mList.Count < DesignerOrder.Length Then
                dockControl.DockStyle = DesignerOrder(mList.Count)
            End If
            mList.Add(dockControl)
            dockControl.Manager = mManager
        End Sub

        Public Sub AddRange(ByVal dockControls As BarDockControl())
            For Each dockControl As BarDockControl In dockControls
                Add(dockControl)
            Next
        End Sub

        Public Sub Remove(ByVal dockControl As BarDockControl)
            mList.Remove(dockControl)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToArray().GetEnumerator()
        End Function
    End Class
End Namespace
