' Stand-in for DevExpress.XtraReports.UI.PrinterSettingsUsing: which printer settings a report
' takes from the default printer. Kept as set.
Namespace DevExpress.XtraReports.UI
    Public Class PrinterSettingsUsing
        Public Property UseMargins As Boolean
        Public Property UsePaperKind As Boolean
        Public Property UseLandscape As Boolean
    End Class
End Namespace
