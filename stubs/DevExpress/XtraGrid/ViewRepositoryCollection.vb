' Stand-in for DevExpress.XtraGrid.ViewRepositoryCollection: the views that a grid control holds.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class ViewRepositoryCollection
        Inherits ObjectModel.Collection(Of BaseView)

        Private ReadOnly mGrid As GridControl

        Friend Sub New(ByVal grid As GridControl)
            mGrid = grid
        End Sub

        Public Sub AddRange(ByVal views As BaseView())
            For Each v In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseView)
            MyBase.InsertItem(index, item)
            If item.GridControl Is Nothing Then item.GridControl = mGrid
        End Sub
    End Class
End Namespace
