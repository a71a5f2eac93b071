' Stand-in for DevExpress.XtraNavBar.ViewInfo.NavigationPaneViewInfo: the measures of a
' navigation pane view; HeaderBounds is the caption band of the active group at its top.
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class NavigationPaneViewInfo
        Inherits NavBarViewInfo

        Public Sub New(ByVal navBar As NavBarControl)
            MyBase.New(navBar)
        End Sub

        Public Property HeaderBounds As Rectangle

        Public Overrides Sub Calc(ByVal bounds As Rectangle)
            MyBase.Calc(bounds)
            Dim height As Integer = Math.Min(NavBar.PaneHeaderHeight, bounds.Height)
            HeaderBounds = New Rectangle(bounds.X, bounds.Y, bounds.Width, height)
            Client = New Rectangle(bounds.X, bounds.Y + height, bounds.Width, bounds.Height - height)
        End Sub
    End Class
End Namespace
