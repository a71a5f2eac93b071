' Shows exactly one of two group footers: the equivalent-total footer when strDevise is "EUR" and
' strblnEquivalent converts to True, otherwise the plain total footer.
Imports DevExpress.XtraReports.UI
Partial Public Class XR_REL_RelevesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub GroupFooterTotal__BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotal_.BeforePrint
        ' And does not short-circuit, so CBool(strblnEquivalent) runs for every currency and fails
        ' on unconvertible text.
        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            GroupFooterTotal_.Visible = False
        Else
            GroupFooterTotal_.Visible = True
        End If

    End Sub

    Private Sub GroupFooterTotalEquivalent__BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupFooterTotalEquivalent_.BeforePrint
        ' Same test as the plain footer, inverted; edit both together.
        If strDevise = "EUR" And CBool(strblnEquivalent) Then
            GroupFooterTotalEquivalent_.Visible = True
        Else
            GroupFooterTotalEquivalent_.Visible = False
        End If

    End Sub

End Class
