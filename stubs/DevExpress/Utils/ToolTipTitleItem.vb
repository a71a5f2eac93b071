' Stand-in for DevExpress.Utils.ToolTipTitleItem: the title of a SuperToolTip.
Namespace DevExpress.Utils
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class
End Namespace
