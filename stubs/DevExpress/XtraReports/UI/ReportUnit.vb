' Stand-in for DevExpress.XtraReports.UI.ReportUnit: the unit of a report's sizes.
Namespace DevExpress.XtraReports.UI
    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
        Pixels
    End Enum
End Namespace
