' Stand-in for DevExpress.XtraGrid.Views.Grid.GridViewAppearances: the looks of the parts of a grid
' view. The grid applies those of the rows (Row, EvenRow, OddRow, FocusedRow, SelectedRow,
' HeaderPanel); the others are kept as set.
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridViewAppearances
        Inherits AppearanceObject

        ''' <summary>
        ''' Each part's look here is a settable property that can be swapped for another
        ''' AppearanceObject, unlike DevExpress, where these properties are read-only and only their
        ''' settings can change.
        ''' </summary>
        Public Property ColumnFilterButton As New AppearanceObject
        Public Property ColumnFilterButtonActive As New AppearanceObject
        Public Property CustomizationFormHint As New AppearanceObject
        Public Property DetailTip As New AppearanceObject
        Public Property Empty As New AppearanceObject
        Public Property EvenRow As New AppearanceObject
        Public Property FilterCloseButton As New AppearanceObject
        Public Property FilterPanel As New AppearanceObject
        Public Property FixedLine As New AppearanceObject
        Public Property FocusedCell As New AppearanceObject
        Public Property FocusedRow As New AppearanceObject
        Public Property FooterPanel As New AppearanceObject
        Public Property GroupButton As New AppearanceObject
        Public Property GroupFooter As New AppearanceObject
        Public Property GroupPanel As New AppearanceObject
        Public Property GroupRow As New AppearanceObject
        Public Property HeaderPanel As New AppearanceObject
        Public Property HideSelectionRow As New AppearanceObject
        Public Property HorzLine As New AppearanceObject
        Public Property OddRow As New AppearanceObject
        Public Property Preview As New AppearanceObject
        Public Property Row As New AppearanceObject
        Public Property RowSeparator As New AppearanceObject
        Public Property SelectedRow As New AppearanceObject
        Public Property TopNewRow As New AppearanceObject
        Public Property VertLine As New AppearanceObject
        Public Property ViewCaption As New AppearanceObject
    End Class
End Namespace
