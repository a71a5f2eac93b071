' Stand-in for DevExpress.XtraReports.UI.SummaryRunning: over what a label's summary runs.
Namespace DevExpress.XtraReports.UI
    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum
End Namespace
