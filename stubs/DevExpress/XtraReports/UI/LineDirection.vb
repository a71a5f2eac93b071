' Stand-in for DevExpress.XtraReports.UI.LineDirection: the direction of a drawn line.
Namespace DevExpress.XtraReports.UI
    Public Enum LineDirection
        Horizontal
        Vertical
        Slant
        BackSlant
    End Enum
End Namespace
