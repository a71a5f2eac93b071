' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsNavigation: how the keyboard moves the
' focus.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsNavigation
        Inherits ViewBaseOptions

        ''' <summary>
        ''' No Changed on set, unlike DevExpress.
        ''' </summary>
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
        Public Property AutoMoveRowFocus As Boolean = True
        Public Property UseTabKey As Boolean = True
    End Class
End Namespace
