' Stand-in for DevExpress.XtraReports.UI.XRCrossBandLine: a line drawn across bands.
Namespace DevExpress.XtraReports.UI
    Public Class XRCrossBandLine
        Inherits XRCrossBandControl

        Public Property LineStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
    End Class
End Namespace
