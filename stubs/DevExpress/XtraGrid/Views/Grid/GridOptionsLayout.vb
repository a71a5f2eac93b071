' Stand-in for DevExpress.XtraGrid.Views.Grid.GridOptionsLayout: what a saved layout holds and how
' it is read back (its version; columns added or dropped since).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class GridOptionsLayout
        Inherits OptionsLayoutBase

        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreDataSettings As Boolean = True
        Public Property StoreVisualOptions As Boolean = True
        Public Property Columns As New OptionsColumnLayout
    End Class

    ' The column part of a layout: whether columns missing from a saved layout are added, and
    ' columns of the layout that the view lacks are dropped.
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsColumnLayout
        Public Property AddNewColumns As Boolean = True
        Public Property RemoveOldColumns As Boolean = True
        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreLayout As Boolean = True
    End Class
End Namespace
