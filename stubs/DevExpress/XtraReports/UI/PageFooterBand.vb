' Stand-in for DevExpress.XtraReports.UI.PageFooterBand: printed at the bottom of every page.
Namespace DevExpress.XtraReports.UI
    Public Class PageFooterBand
        Inherits PageBand

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.PageFooter
            End Get
        End Property
    End Class
End Namespace
