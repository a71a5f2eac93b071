' Just before the label prints, sets its text to a translated caption followed by intNbTotal.
Imports TurboDLL

Partial Public Class XR_REL_Ecritures
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub lblNbTotalEcritures_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles lblNbTotalEcritures.BeforePrint
        ' The count is read only at print time, so intNbTotal must already be set.
        Me.lblNbTotalEcritures.Text = TurboDLL.General.Traduire("Nb écritures sélectionnées :") & " " & intNbTotal
    End Sub

End Class
