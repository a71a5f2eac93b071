' Stand-in for DevExpress.XtraGrid.Menu.GridViewMenu: the context menu of a grid view (empty until
' the code adds items).
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraGrid.Menu
    Public Class GridViewMenu
        Inherits DXPopupMenu

        Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
            Me.View = view
        End Sub

        Public ReadOnly Property View As DevExpress.XtraGrid.Views.Grid.GridView
    End Class
End Namespace
