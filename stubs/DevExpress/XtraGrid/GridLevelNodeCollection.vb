' Stand-in for DevExpress.XtraGrid.GridLevelNodeCollection: the levels under a level.
Namespace DevExpress.XtraGrid
    Public Class GridLevelNodeCollection
        Inherits ObjectModel.Collection(Of GridLevelNode)

        Public Sub AddRange(ByVal nodes As GridLevelNode())
            For Each n In nodes
                Add(n)
            Next
        End Sub
    End Class
End Namespace
