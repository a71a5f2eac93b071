' Stand-in for DevExpress.XtraReports.UI.HorizontalAnchorStyles: how a control follows the width
' of its band.
Namespace DevExpress.XtraReports.UI
    <Flags()>
    Public Enum HorizontalAnchorStyles
        None = 0
        Left = 1
        Right = 2
        Both = 3
    End Enum
End Namespace
