' Stand-in for DevExpress.XtraReports.UI.BottomMarginBand: the bottom margin strip, printed at the bottom of every page.
Namespace DevExpress.XtraReports.UI
    Public Class BottomMarginBand
        Inherits Band

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.BottomMargin
            End Get
        End Property
    End Class
End Namespace
