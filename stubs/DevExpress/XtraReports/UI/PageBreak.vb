' Stand-in for DevExpress.XtraReports.UI.PageBreak: a new page before or after a band.
Namespace DevExpress.XtraReports.UI
    Public Enum PageBreak
        None
        BeforeBand
        AfterBand
        BeforeBandExceptFirstEntry
        AfterBandExceptLastEntry
    End Enum
End Namespace
