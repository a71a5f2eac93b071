' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsCustomization: what the user may change in
' the layout (sorting by a click on a header...).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsCustomization
        Inherits ViewBaseOptions

        Public Property AllowSort As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowRowSizing As Boolean
    End Class
End Namespace
