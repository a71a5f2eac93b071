' Stand-in for DevExpress.XtraReports.UI.XRCrossBandControl: a drawing that spans bands (box or
' line from StartBand to EndBand); it prints no text.
Namespace DevExpress.XtraReports.UI
    Public MustInherit Class XRCrossBandControl
        Inherits XRControl

        Public Property StartBand As Band
        Public Property EndBand As Band
        Public Property StartPoint As Point
        Public Property EndPoint As Point

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            Return ""
        End Function
    End Class
End Namespace
