Partial Public Class XR_SOC_SocietesComptes
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
