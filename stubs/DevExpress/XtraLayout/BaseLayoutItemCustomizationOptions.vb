' Stand-in for DevExpress.XtraLayout.BaseLayoutItemCustomizationOptions: what the user may change
' in an item at run time (kept as set).
Namespace DevExpress.XtraLayout
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class BaseLayoutItemCustomizationOptions
        Public Property AllowDrag As Integer
        Public Property AllowDrop As Integer

        Public Sub Reset()
            AllowDrag = 0
            AllowDrop = 0
        End Sub
    End Class
End Namespace
