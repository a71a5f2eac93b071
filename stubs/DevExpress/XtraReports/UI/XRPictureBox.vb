' Stand-in for DevExpress.XtraReports.UI.XRPictureBox: a picture in a report; the plain renderer
' prints no text for it.
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI
    Public Class XRPictureBox
        Inherits XRControl

        Public Property Image As Image
        Public Property ImageUrl As String = ""
        Public Property Sizing As ImageSizeMode = ImageSizeMode.Normal
        Public Property ImageAlignment As Integer

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            Return ""
        End Function
    End Class
End Namespace
