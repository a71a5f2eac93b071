' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewBarItem: a button of a print preview
' bar; a click carries out its Command on the preview's printing system (PrintBarManager).
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewBarItem
        Inherits BarButtonItem
        Implements IPrintPreviewItem

        Public Property Command As PrintingSystemCommand Implements IPrintPreviewItem.Command
    End Class
End Namespace
