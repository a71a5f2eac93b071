' Stand-in for DevExpress.XtraBars.BarOptions: the settings of a bar (OptionsBar). Whole-row,
' multi-line and the customisation flags only change looks; they are kept as set.
Namespace DevExpress.XtraBars
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowDelete As Boolean
        Public Property AllowRename As Boolean
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property DrawSizeGrip As Boolean
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property AllowCollapse As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property Hidden As Boolean
        Public Property MinHeight As Integer
    End Class
End Namespace
