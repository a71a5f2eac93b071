' Stand-in for DevExpress.XtraReports.UI.DetailReportBand: a report inside a report, printed
' after each row of its parent, over its own DataSource/DataMember (a table, or a relation of the
' parent's DataSet); without data it prints once when PrintOnEmptyDataSource is set.
Namespace DevExpress.XtraReports.UI
    Public Class DetailReportBand
        Inherits XtraReportBase

        Public Property Level As Integer

        Public Overrides ReadOnly Property BandKind As BandKind
            Get
                Return BandKind.DetailReport
            End Get
        End Property
    End Class
End Namespace
