' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem: a check item of a print
' preview menu (an export format...); a click carries out its Command.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewBarCheckItem
        Inherits BarCheckItem
        Implements IPrintPreviewItem

        Public Property Command As PrintingSystemCommand Implements IPrintPreviewItem.Command
    End Class
End Namespace
