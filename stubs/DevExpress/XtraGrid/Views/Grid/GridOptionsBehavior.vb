' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsBehavior: whether and how cells are
' edited, and how the grid copies.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsBehavior
        Inherits ColumnViewOptionsBehavior

        ''' <summary>
        ''' Setting these raises no Changed, unlike in DevExpress.
        ''' </summary>
        Public Property CopyToClipboardWithColumnHeaders As Boolean = True
        Public Property AutoExpandAllGroups As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFixedGroups As DefaultBoolean = DefaultBoolean.Default
        Public Property ScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
    End Class
End Namespace
