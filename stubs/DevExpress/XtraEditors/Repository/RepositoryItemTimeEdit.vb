' Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: the settings of a time
' editor.
Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class
End Namespace
