' Stand-in for DevExpress.XtraReports.UI.BandKind: the kinds of report bands.
Namespace DevExpress.XtraReports.UI
    Public Enum BandKind
        TopMargin
        ReportHeader
        PageHeader
        GroupHeader
        Detail
        DetailReport
        GroupFooter
        ReportFooter
        PageFooter
        BottomMargin
        SubBand
    End Enum
End Namespace
