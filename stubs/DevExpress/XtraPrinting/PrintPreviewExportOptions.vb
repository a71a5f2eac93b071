' Stand-in for DevExpress.XtraPrinting.PrintPreviewExportOptions: how an export started from the
' preview picks its file: with a save dialog (UsingSaveFileDialog) or straight into
' DefaultDirectory under DefaultFileName.
Namespace DevExpress.XtraPrinting
    Public Class PrintPreviewExportOptions
        Public Property SaveMode As SaveMode = SaveMode.UsingSaveFileDialog
        Public Property ShowOptionsBeforeExport As Boolean = True
        Public Property DefaultDirectory As String = ""
        Public Property DefaultFileName As String = "Document"
        Public Property ActionAfterExport As ActionAfterExport = ActionAfterExport.AskUser
    End Class
End Namespace
