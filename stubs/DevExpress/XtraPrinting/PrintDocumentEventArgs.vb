' Stand-in for DevExpress.XtraPrinting.PrintDocumentEventArgs: the print document about to print.
Namespace DevExpress.XtraPrinting
    Public Delegate Sub PrintDocumentEventHandler(ByVal sender As Object, ByVal e As PrintDocumentEventArgs)

    Public Class PrintDocumentEventArgs
        Inherits EventArgs

        Public Sub New(ByVal printDocument As System.Drawing.Printing.PrintDocument)
            Me.PrintDocument = printDocument
        End Sub

        Public ReadOnly Property PrintDocument As System.Drawing.Printing.PrintDocument
    End Class
End Namespace
