' Stand-in for DevExpress.XtraGrid.Views.Grid.GridMenuEventArgs: a context menu asked for on a grid
' view: where (MenuType, HitInfo, Point), its items (Menu); Allow lets it show.
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridMenuEventArgs
        Inherits EventArgs

        Public Sub New(ByVal menuType As GridMenuType, ByVal menu As GridViewMenu, ByVal hitInfo As GridHitInfo, ByVal allow As Boolean)
            Me.MenuType = menuType
            Me.Menu = menu
            Me.HitInfo = hitInfo
            Me.Allow = allow
            Me.Point = If(hitInfo Is Nothing, Point.Empty, hitInfo.HitPoint)
        End Sub

        Public ReadOnly Property MenuType As GridMenuType
        Public Property Menu As GridViewMenu
        Public ReadOnly Property HitInfo As GridHitInfo
        Public Property Allow As Boolean
        Public Property Point As Point
    End Class

    Public Delegate Sub GridMenuEventHandler(ByVal sender As Object, ByVal e As GridMenuEventArgs)

End Namespace
