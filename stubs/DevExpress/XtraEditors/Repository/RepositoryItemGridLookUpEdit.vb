' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit: the settings of a
' look-up editor whose drop-down is a grid view (View).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As DevExpress.XtraGrid.Views.Grid.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Public Property PopupFormSize As Size
        Public Property PopupFilterMode As Integer
    End Class
End Namespace
