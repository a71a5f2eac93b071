' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit: the
' settings of a drop-down editor that finds the item typed (a combo box).
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupBaseAutoSearchEdit
        Inherits RepositoryItemPopupBase
    End Class
End Namespace
