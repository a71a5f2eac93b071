' Stand-in for DevExpress.XtraTab.XtraTabPageCollection: the pages of a tab control, hidden
' pages included.
Namespace DevExpress.XtraTab
    Public Class XtraTabPageCollection
        Inherits ObjectModel.Collection(Of XtraTabPage)

        Private ReadOnly mOwner As XtraTabControl

        Friend Sub New(ByVal owner As XtraTabControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal pages As XtraTabPage())
            For Each p In pages
                Add(p)
            Next
        End Sub

        Public Overloads Function Add(ByVal text As String) As XtraTabPage
            Dim p As New XtraTabPage With {.Text = text}
            Add(p)
            Return p
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As XtraTabPage)
            MyBase.InsertItem(index, item)
            mOwner.PageAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim p = Me(index)
            MyBase.RemoveItem(index)
            mOwner.PageRemoved(p)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim pages = Me.ToList()
            MyBase.ClearItems()
            For Each p In pages
                mOwner.PageRemoved(p)
            Next
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As XtraTabPage)
            Dim p = Me(index)
            MyBase.SetItem(index, item)
            mOwner.PageRemoved(p)
            mOwner.PageAdded(item)
        End Sub
    End Class
End Namespace
