' Stand-in for DevExpress.XtraPrinting.CsvExportOptions: the separator and encoding of CSV exports.
Namespace DevExpress.XtraPrinting
    Public Class CsvExportOptions
        Public Property Separator As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
    End Class
End Namespace
