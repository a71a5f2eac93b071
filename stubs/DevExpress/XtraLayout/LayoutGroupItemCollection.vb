' Stand-in for DevExpress.XtraLayout.LayoutGroupItemCollection: the items of a layout group.
Namespace DevExpress.XtraLayout
    Public Class LayoutGroupItemCollection
        Inherits ObjectModel.Collection(Of BaseLayoutItem)

        Private ReadOnly mOwner As LayoutControlGroup

        Friend Sub New(ByVal owner As LayoutControlGroup)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = mOwner
        End Sub
    End Class
End Namespace
