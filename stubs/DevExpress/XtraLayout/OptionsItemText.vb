' Stand-in for DevExpress.XtraLayout.OptionsItemText: the text settings that a group gives its
' items.
Namespace DevExpress.XtraLayout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeGroup = TextAlignModeGroup.UseParentOptions
    End Class
End Namespace
