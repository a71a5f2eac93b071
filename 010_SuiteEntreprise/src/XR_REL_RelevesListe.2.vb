Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
