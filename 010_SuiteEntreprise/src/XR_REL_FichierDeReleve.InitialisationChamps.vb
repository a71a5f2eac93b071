' Sets the Text of each control held directly by five report bands to an empty string: two total
' bands, two line bands and the complementary label band.
Imports DevExpress.XtraReports.UI

Partial Public Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub InitialisationChamps()
        Dim xr As XRControl
        ' Only a band's direct children are visited, so controls nested inside them keep their
        ' text.
        For Each xr In Me.DetailTotal1.Controls
            xr.Text = ""
        Next
        For Each xr In Me.DetailTotal2.Controls
            xr.Text = ""
        Next
        For Each xr In Me.DetailLigne1.Controls
            xr.Text = ""
        Next
        For Each xr In Me.DetailLigne2.Controls
            xr.Text = ""
        Next
        For Each xr In Me.DetailLibelleComplementaire.Controls
            xr.Text = ""
        Next
    End Sub
End Class
