' Stand-in for DevExpress.XtraPrinting.Preview.ZoomBarEditItem: the zoom box of a print preview
' (the plain preview shows text at one size; the value is kept).
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class ZoomBarEditItem
        Inherits BarEditItem
        Implements IPrintPreviewItem

        Public Property Command As PrintingSystemCommand = PrintingSystemCommand.Zoom Implements IPrintPreviewItem.Command
    End Class
End Namespace
