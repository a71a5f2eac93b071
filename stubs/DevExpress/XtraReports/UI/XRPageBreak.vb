' Stand-in for DevExpress.XtraReports.UI.XRPageBreak: while visible, starts a new page at its place
' in the band.
Namespace DevExpress.XtraReports.UI
    Public Class XRPageBreak
        Inherits XRControl
    End Class
End Namespace
