' Stand-in for DevExpress.XtraReports.UI.PrintOnPages: on which pages a page band prints.
Namespace DevExpress.XtraReports.UI
    <Flags()>
    Public Enum PrintOnPages
        AllPages = 0
        NotWithReportHeader = 1
        NotWithReportFooter = 2
    End Enum
End Namespace
