' Stand-in for DevExpress.XtraPrinting.ExportOptions: the settings of the exports of a document.
Namespace DevExpress.XtraPrinting
    Public Class ExportOptions
        Public ReadOnly Property PrintPreview As New PrintPreviewExportOptions
        Public ReadOnly Property Csv As New CsvExportOptions
    End Class
End Namespace
