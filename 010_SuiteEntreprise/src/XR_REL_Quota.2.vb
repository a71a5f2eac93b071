Partial Public Class XR_REL_Quota
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
