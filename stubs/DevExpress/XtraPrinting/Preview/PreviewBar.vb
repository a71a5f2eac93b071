' Stand-in for DevExpress.XtraPrinting.Preview.PreviewBar: a bar of a print preview.
Imports DevExpress.XtraBars

Namespace DevExpress.XtraPrinting.Preview
    Public Class PreviewBar
        Inherits Bar
    End Class
End Namespace
