' Stand-in for DevExpress.XtraReports.UI.PageBand: the common part of page headers and footers.
Namespace DevExpress.XtraReports.UI
    Public MustInherit Class PageBand
        Inherits Band

        Public Property PrintOn As PrintOnPages = PrintOnPages.AllPages
    End Class
End Namespace
