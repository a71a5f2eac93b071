' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem: a text of the status bar of a
' print preview; of Type "PageOfPages" it shows the number of pages of the document.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewStaticItem
        Inherits BarStaticItem

        Public Property Type As String = ""
    End Class
End Namespace
