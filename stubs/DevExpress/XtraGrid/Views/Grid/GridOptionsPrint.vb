' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsPrint: how a view prints (looks only).
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsPrint
        Inherits ViewBaseOptions

        ''' <summary>
        ''' Setting these raises no Changed, unlike DevExpress.
        ''' </summary>
        Public Property UsePrintStyles As Boolean = True
        Public Property PrintPreview As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property AutoWidth As Boolean = True
        Public Property PrintHeader As Boolean = True
        Public Property SizeMode As Object
    End Class
End Namespace
