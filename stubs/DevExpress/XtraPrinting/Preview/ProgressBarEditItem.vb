' Stand-in for DevExpress.XtraPrinting.Preview.ProgressBarEditItem: the progress bar of the status
' bar of a print preview.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class ProgressBarEditItem
        Inherits BarEditItem
    End Class
End Namespace
