' Stand-in for DevExpress.XtraGrid.Columns.ColumnOptions: what the user may do with a column that
' every kind of view knows (grouping, merging, incremental search).
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class ColumnOptions
        Inherits ViewBaseOptions

        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowIncrementalSearch As Boolean = True
    End Class
End Namespace
