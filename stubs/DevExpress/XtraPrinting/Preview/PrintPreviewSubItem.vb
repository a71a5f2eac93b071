' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewSubItem: a menu of a print preview
' (Fichier, Affichage...) holding other items.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewSubItem
        Inherits BarSubItem
        Implements IPrintPreviewItem

        Public Property Command As PrintingSystemCommand Implements IPrintPreviewItem.Command
    End Class
End Namespace
