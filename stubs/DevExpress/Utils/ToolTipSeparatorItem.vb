' Stand-in for DevExpress.Utils.ToolTipSeparatorItem: a line between the items of a SuperToolTip.
Namespace DevExpress.Utils
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
End Namespace
