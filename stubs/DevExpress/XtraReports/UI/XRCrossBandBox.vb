' Stand-in for DevExpress.XtraReports.UI.XRCrossBandBox: a box drawn across bands.
Namespace DevExpress.XtraReports.UI
    Public Class XRCrossBandBox
        Inherits XRCrossBandControl
    End Class
End Namespace
