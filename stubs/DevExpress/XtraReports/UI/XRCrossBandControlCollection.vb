' Stand-in for DevExpress.XtraReports.UI.XRCrossBandControlCollection: the drawings of a report
' that span bands.
Namespace DevExpress.XtraReports.UI
    Public Class XRCrossBandControlCollection
        Inherits List(Of XRCrossBandControl)

        Public Overloads Sub AddRange(ByVal controls As XRCrossBandControl())
            MyBase.AddRange(controls)
        End Sub
    End Class
End Namespace
