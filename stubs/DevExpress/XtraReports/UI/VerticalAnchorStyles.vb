' Stand-in for DevExpress.XtraReports.UI.VerticalAnchorStyles: how a control follows the height of
' its band.
Namespace DevExpress.XtraReports.UI
    <Flags()>
    Public Enum VerticalAnchorStyles
        None = 0
        Top = 1
        Bottom = 2
        Both = 3
    End Enum
End Namespace
