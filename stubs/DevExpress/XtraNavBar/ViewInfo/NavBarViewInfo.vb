' Stand-in for DevExpress.XtraNavBar.ViewInfo.NavBarViewInfo: the measures of a navigation bar's
' view, computed by Calc for a given client rectangle.
Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class NavBarViewInfo
        Private ReadOnly mNavBar As NavBarControl

        Public Sub New(ByVal navBar As NavBarControl)
            mNavBar = navBar
        End Sub

        Public ReadOnly Property NavBar As NavBarControl
            Get
                Return mNavBar
            End Get
        End Property

        Public Property Bounds As Rectangle
        Public Property Client As Rectangle

        Public Overridable Sub Calc(ByVal bounds As Rectangle)
            Me.Bounds = bounds
            Me.Client = bounds
        End Sub
    End Class
End Namespace
