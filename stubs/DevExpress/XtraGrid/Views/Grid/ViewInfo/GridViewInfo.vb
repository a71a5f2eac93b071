' Stand-in for DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo: what a grid view shows on
' screen: its view and what is under a point.
Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridViewInfo
        Public Sub New(ByVal view As GridView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As GridView

        Public Function CalcHitInfo(ByVal pt As Point) As GridHitInfo
            Return View.CalcHitInfo(pt)
        End Function
    End Class
End Namespace
