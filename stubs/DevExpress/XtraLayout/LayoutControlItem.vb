' Stand-in for DevExpress.XtraLayout.LayoutControlItem: the layout item around one control, with
' its caption (Text) and size settings.
Namespace DevExpress.XtraLayout
    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property Control As Control
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType = SizeConstraintsType.Default
        Public Property TextAlignMode As TextAlignModeItem = TextAlignModeItem.UseParentOptions
        Public Property ControlAlignment As ContentAlignment = ContentAlignment.TopLeft
        Public Property FillControlToClientArea As Boolean = True
    End Class
End Namespace
