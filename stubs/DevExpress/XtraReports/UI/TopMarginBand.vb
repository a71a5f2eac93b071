' Stand-in for DevExpress.XtraReports.UI.TopMarginBand: the top margin strip, printed at the top of every page.
Namespace DevExpress.XtraReports.UI
    Public Class TopMarginBand
        Inherits Band

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.TopMargin
            End Get
        End Property
    End Class
End Namespace
