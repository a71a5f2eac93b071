' Stand-in for DevExpress.XtraReports.UI.ReportFooterBand: printed once at the end of the report (or detail report).
Namespace DevExpress.XtraReports.UI
    Public Class ReportFooterBand
        Inherits Band

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.ReportFooter
            End Get
        End Property
    End Class
End Namespace
