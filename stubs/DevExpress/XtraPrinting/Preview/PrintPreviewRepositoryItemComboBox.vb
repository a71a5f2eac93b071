' Stand-in for DevExpress.XtraPrinting.Preview.PrintPreviewRepositoryItemComboBox: the settings of
' the zoom box of a print preview.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraPrinting.Preview
    Public Class PrintPreviewRepositoryItemComboBox
        Inherits RepositoryItemComboBox
    End Class
End Namespace
