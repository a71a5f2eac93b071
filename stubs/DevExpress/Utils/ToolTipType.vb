' Stand-in for DevExpress.Utils.ToolTipType.
Namespace DevExpress.Utils
    Public Enum ToolTipType
        [Default]
        Standard
        SuperTip
    End Enum
End Namespace
