' Stand-in for DevExpress.XtraGrid.Views.Base.ColumnViewOptionsFilter: the filter menus offered to
' the user.
Namespace DevExpress.XtraGrid.Views.Base
    Public Class ColumnViewOptionsFilter
        Inherits ViewBaseOptions

        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
    End Class
End Namespace
