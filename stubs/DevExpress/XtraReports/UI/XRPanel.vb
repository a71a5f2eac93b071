' Stand-in for DevExpress.XtraReports.UI.XRPanel: a frame holding other controls.
Namespace DevExpress.XtraReports.UI
    Public Class XRPanel
        Inherits XRControl
    End Class
End Namespace
