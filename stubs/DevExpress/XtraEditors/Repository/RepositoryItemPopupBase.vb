' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemPopupBase: the settings of an
' editor with a drop-down.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Public Event Popup As EventHandler
        Public Event Closed As EventHandler

        Public Property ShowPopupShadow As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
    End Class
End Namespace
