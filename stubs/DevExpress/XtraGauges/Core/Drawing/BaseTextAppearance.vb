' Stand-in for DevExpress.XtraGauges.Core.Drawing.BaseTextAppearance: the looks of a gauge's text.
Namespace DevExpress.XtraGauges.Core.Drawing
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BaseTextAppearance
        Public Property TextBrush As BrushObject = New SolidBrushObject("Color:Black")
        Public Property Font As Font
    End Class
End Namespace
