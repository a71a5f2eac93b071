' Stand-in for DevExpress.XtraLayout.LayoutAppearanceCollection: the looks of the parts of a
' layout control (kept as set; Control is the looks its controls share).
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class LayoutAppearanceCollection
        Inherits AppearanceObject

        Public Property Control As New AppearanceObject
        Public Property ControlDisabled As New AppearanceObject
        Public Property ControlFocused As New AppearanceObject
        Public Property ControlReadOnly As New AppearanceObject
        Public Property DisabledLayoutGroupCaption As New AppearanceObject
        Public Property DisabledLayoutItem As New AppearanceObject
    End Class
End Namespace
