' Stand-in for DevExpress.XtraReports.UI.ReportHeaderBand: printed once at the start of the report (or detail report).
Namespace DevExpress.XtraReports.UI
    Public Class ReportHeaderBand
        Inherits Band

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.ReportHeader
            End Get
        End Property
    End Class
End Namespace
