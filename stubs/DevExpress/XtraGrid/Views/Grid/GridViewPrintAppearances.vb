' Stand-in for DevExpress.XtraGrid.Views.Grid.GridViewPrintAppearances: the looks of a grid view
' when printed (kept as set).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridViewPrintAppearances
        ''' <summary>
        ''' These are settable here, while DevExpress exposes these print appearances read-only.
        ''' </summary>
        Public Property EvenRow As New AppearanceObject
        Public Property FilterPanel As New AppearanceObject
        Public Property FooterPanel As New AppearanceObject
        Public Property GroupFooter As New AppearanceObject
        Public Property GroupRow As New AppearanceObject
        Public Property HeaderPanel As New AppearanceObject
        Public Property Lines As New AppearanceObject
        Public Property OddRow As New AppearanceObject
        Public Property Preview As New AppearanceObject
        Public Property Row As New AppearanceObject
    End Class
End Namespace
