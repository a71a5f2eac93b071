Partial Public Class XR_REL_Ecritures
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Déclaration des variables"

#End Region


End Class
