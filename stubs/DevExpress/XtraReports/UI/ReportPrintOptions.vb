' Stand-in for DevExpress.XtraReports.UI.ReportPrintOptions: what a report prints without data.
Namespace DevExpress.XtraReports.UI
    Public Class ReportPrintOptions
        Public Property DetailCountOnEmptyDataSource As Integer = 1
        Public Property PrintOnEmptyDataSource As Boolean = True
        Public Property DetailCount As Integer
        Public Property BlankDetailCount As Integer
    End Class
End Namespace
