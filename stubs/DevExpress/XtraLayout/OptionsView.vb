' Stand-in for DevExpress.XtraLayout.OptionsView: the looks of a layout control.
Namespace DevExpress.XtraLayout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class OptionsView
        Public Property AllowItemSkinning As Boolean = True
        Public Property ItemBorderColor As Color = Color.Empty
        Public Property DrawItemBorders As Boolean
        Public Property HighlightFocusedItem As Boolean
        Public Property UseDefaultDragAndDropRendering As Boolean = True
    End Class
End Namespace
