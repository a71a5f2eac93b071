' Stand-in for DevExpress.XtraBars.BarManagerProperties: the bar settings of a
' BarAndDockingController (PropertiesBar). Only looks: the values are kept as set.
Namespace DevExpress.XtraBars
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BarManagerProperties
        Public Property AllowLinkLighting As Boolean = True
        Public Property AllowDisabledGlyphSkinning As Boolean = True
        Public Property DefaultGlyphSize As Size = New Size(16, 16)
        Public Property DefaultLargeGlyphSize As Size = New Size(32, 32)
        Public Property LargeIcons As Boolean
        Public Property MenuAnimationType As Integer
    End Class
End Namespace
