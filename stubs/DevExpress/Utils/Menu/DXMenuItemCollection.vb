' Stand-in for DevExpress.Utils.Menu.DXMenuItemCollection: the items of a menu.
Namespace DevExpress.Utils.Menu
    Public Class DXMenuItemCollection
        Inherits ObjectModel.Collection(Of DXMenuItem)

        Public Sub AddRange(ByVal items As DXMenuItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class
End Namespace
