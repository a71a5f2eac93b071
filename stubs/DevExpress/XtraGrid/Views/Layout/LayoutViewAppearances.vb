' Stand-in for DevExpress.XtraGrid.Views.Layout.LayoutViewAppearances: the looks of the parts of a
' layout view (ViewBackground is its background; the others are kept as set).
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Layout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class LayoutViewAppearances
        Inherits DevExpress.XtraGrid.Views.Grid.GridViewAppearances

        Public Property ViewBackground As New AppearanceObject
        Public Property SeparatorLine As New AppearanceObject
        Public Property Card As New AppearanceObject
        Public Property CardCaption As New AppearanceObject
        Public Property FieldCaption As New AppearanceObject
        Public Property FieldValue As New AppearanceObject
    End Class
End Namespace
