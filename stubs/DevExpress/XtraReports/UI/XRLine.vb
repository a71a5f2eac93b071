' Stand-in for DevExpress.XtraReports.UI.XRLine: a drawn line; it prints no text.
Namespace DevExpress.XtraReports.UI
    Public Class XRLine
        Inherits XRControl

        Public Property LineDirection As LineDirection = LineDirection.Horizontal
        Public Property LineStyle As Drawing2D.DashStyle = Drawing2D.DashStyle.Solid
        Public Property LineWidth As Integer = 1

        Friend Overrides Function GetPrintText(ByVal context As PrintContext) As String
            Return ""
        End Function
    End Class
End Namespace
