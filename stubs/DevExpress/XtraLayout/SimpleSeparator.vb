' Stand-in for DevExpress.XtraLayout.SimpleSeparator: a line between layout items; the layout
' control draws it.
Namespace DevExpress.XtraLayout
    Public Class SimpleSeparator
        Inherits LayoutControlItem

        Public Sub New()
            TextVisible = False
        End Sub
    End Class
End Namespace
