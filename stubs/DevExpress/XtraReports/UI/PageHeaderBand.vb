' Stand-in for DevExpress.XtraReports.UI.PageHeaderBand: printed at the top of every page.
Namespace DevExpress.XtraReports.UI
    Public Class PageHeaderBand
        Inherits PageBand

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.PageHeader
            End Get
        End Property
    End Class
End Namespace
