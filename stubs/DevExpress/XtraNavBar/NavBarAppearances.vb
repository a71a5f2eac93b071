' Stand-in for DevExpress.XtraNavBar.NavBarAppearances: the appearances of the parts of a
' navigation bar. Only looks: the values are kept as set.
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class NavBarAppearances
        Public Property Background As New AppearanceObject
        Public Property GroupHeader As New AppearanceObject
        Public Property GroupHeaderActive As New AppearanceObject
        Public Property GroupHeaderHotTracked As New AppearanceObject
        Public Property GroupHeaderPressed As New AppearanceObject
        Public Property GroupBackground As New AppearanceObject
        Public Property Item As New AppearanceObject
        Public Property ItemActive As New AppearanceObject
        Public Property ItemHotTracked As New AppearanceObject
        Public Property ItemPressed As New AppearanceObject
        Public Property ItemDisabled As New AppearanceObject
        Public Property LinkDropTarget As New AppearanceObject
        Public Property NavigationPaneHeader As New AppearanceObject
        Public Property Hint As New AppearanceObject
        Public Property Button As New AppearanceObject
        Public Property ButtonHotTracked As New AppearanceObject
        Public Property ButtonPressed As New AppearanceObject
    End Class
End Namespace
