' Stand-in for DevExpress.XtraTab.PageAppearance: the appearances of a tab page's header and of
' its client area.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PageAppearance
        Public Property Header As New AppearanceObject
        Public Property HeaderActive As New AppearanceObject
        Public Property HeaderDisabled As New AppearanceObject
        Public Property HeaderHotTracked As New AppearanceObject
        Public Property PageClient As New AppearanceObject
    End Class
End Namespace
