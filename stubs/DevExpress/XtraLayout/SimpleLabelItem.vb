' Stand-in for DevExpress.XtraLayout.SimpleLabelItem: a text of a layout, with no control; the
' layout control draws it.
Namespace DevExpress.XtraLayout
    Public Class SimpleLabelItem
        Inherits LayoutControlItem
    End Class
End Namespace
