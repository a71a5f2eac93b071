' Stand-in for DevExpress.XtraPrinting.PageList: the pages of a document. Pages may be moved from
' one report to another (Pages.AddRange(other.Pages)) to merge documents.
Namespace DevExpress.XtraPrinting
    Public Class PageList
        Implements IEnumerable(Of Page)

        Private ReadOnly mItems As New List(Of Page)

        Public Event Changed As EventHandler

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Page
            Get
                Return mItems(index)
            End Get
        End Property

        Public ReadOnly Property First As Page
            Get
                Return If(mItems.Count = 0, Nothing, mItems(0))
            End Get
        End Property

        Public ReadOnly Property Last As Page
            Get
                Return If(mItems.Count = 0, Nothing, mItems(mItems.Count - 1))
            End Get
        End Property

        Public Sub Add(ByVal page As Page)
            mItems.Add(page)
            OnChanged()
        End Sub

        Public Sub AddRange(ByVal pages As IEnumerable)
            ' Copied first: the source may be cleared right after.
            Dim copy As New List(Of Page)
            For Each p As Page In pages
                copy.Add(p)
            Next
            mItems.AddRange(copy)
            OnChanged()
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal page As Page)
            mItems.Insert(index, page)
            OnChanged()
        End Sub

        Public Sub Remove(ByVal page As Page)
            mItems.Remove(page)
            OnChanged()
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            mItems.RemoveAt(index)
            OnChanged()
        End Sub

        Public Sub Clear()
            mItems.Clear()
            OnChanged()
        End Sub

        Public Function IndexOf(ByVal page As Page) As Integer
            Return mItems.IndexOf(page)
        End Function

        Public Function ToArray() As Page()
            Return mItems.ToArray()
        End Function

        Private Sub OnChanged()
            For i As Integer = 0 To mItems.Count - 1
                mItems(i).Index = i
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Page) Implements IEnumerable(Of Page).GetEnumerator
            Return CType(mItems.ToArray(), IEnumerable(Of Page)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace
