' Stand-in for DevExpress.XtraPrinting.XtraPageSettings: the page settings of a printing system.
Namespace DevExpress.XtraPrinting
    Public Class XtraPageSettings
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.A4
        Public Property Landscape As Boolean
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PrinterName As String = ""
    End Class
End Namespace
