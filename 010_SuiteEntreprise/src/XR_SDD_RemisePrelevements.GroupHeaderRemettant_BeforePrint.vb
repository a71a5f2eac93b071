' Decides, each time the remitter group header is about to print, whether its block of creditor
' details is shown or suppressed. The choice compares the index intOperationTraiteePrecedement
' against the last index of the array tabDataRowEnTraitement. While the index is before the last
' element, all 28 labels (14 caption/value pairs) are turned white and hidden. Otherwise they are
' turned black and made visible. Label properties persist between prints, so both branches set
' every label and no print inherits an earlier branch's state.
Option Explicit On

Partial Public Class XR_SDD_RemisePrelevements
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Runs before each print of GroupHeaderRemettant, so the settings made here hold for this band
    ''' and for later prints until this handler changes them again.
    ''' </summary>
    Private Sub GroupHeaderRemettant_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles GroupHeaderRemettant.BeforePrint
        ' Example with Length 3: indices 0 and 1 pass 0 < 2 and 1 < 2, so the header is hidden;
        ' index 2 fails 2 < 2 and the header shows. A Nothing array short-circuits through AndAlso
        ' to the Else branch without reading Length. An empty array gives Length - 1 = -1, so any
        ' index of -1 or more also shows the header.
        If IsNothing(Me.tabDataRowEnTraitement) = False AndAlso intOperationTraiteePrecedement < Me.tabDataRowEnTraitement.Length - 1 Then
            ' The colour list and the visibility list cover the same 28 labels, here and in the
            ' Else branch, so a label added to the header must be added to all four lists.
            lblRemettant.ForeColor = Color.White
            lblRemettant_Value.ForeColor = Color.White
            lblContact_Value.ForeColor = Color.White
            lblContact.ForeColor = Color.White
            lblTelContact_Value.ForeColor = Color.White
            lblTelContact.ForeColor = Color.White
            lblFax_Value.ForeColor = Color.White
            lblFax.ForeColor = Color.White
            lblICS_Value.ForeColor = Color.White
            lblICS.ForeColor = Color.White
            lblSiret_Value.ForeColor = Color.White
            lblSiret.ForeColor = Color.White
            lblDomiciliation_Value.ForeColor = Color.White
            lblDomiciliation.ForeColor = Color.White
            lblBanque_Value.ForeColor = Color.White
            lblBanque.ForeColor = Color.White
            lblIBANSociete_Value.ForeColor = Color.White
            lblIBANSociete.ForeColor = Color.White
            lblDeviseDuCompte_Value.ForeColor = Color.White
            lblDeviseDuCompte.ForeColor = Color.White
            lblDateDExecution_Value.ForeColor = Color.White
            lblDateDExecution.ForeColor = Color.White
            lblReferenceRemise_Value.ForeColor = Color.White
            lblReferenceRemise.ForeColor = Color.White
            lblNombreDEuroprelevementsSEPA_Value.ForeColor = Color.White
            lblNombreDEuroprelevementsSEPA.ForeColor = Color.White
            lblMontantDeLaRemiseEUR_Value.ForeColor = Color.White
            lblMontantDeLaRemiseEUR.ForeColor = Color.White
            ' Hiding is what keeps the details off the page; a label left out of this list would
            ' still print, in white.
            lblRemettant.Visible = False
            lblRemettant_Value.Visible = False
            lblContact_Value.Visible = False
            lblContact.Visible = False
            lblTelContact_Value.Visible = False
            lblTelContact.Visible = False
            lblFax_Value.Visible = False
            lblFax.Visible = False
            lblICS_Value.Visible = False
            lblICS.Visible = False
            lblSiret_Value.Visible = False
            lblSiret.Visible = False
            lblDomiciliation_Value.Visible = False
            lblDomiciliation.Visible = False
            lblBanque_Value.Visible = False
            lblBanque.Visible = False
            lblIBANSociete_Value.Visible = False
            lblIBANSociete.Visible = False
            lblDeviseDuCompte_Value.Visible = False
            lblDeviseDuCompte.Visible = False
            lblDateDExecution_Value.Visible = False
            lblDateDExecution.Visible = False
            lblReferenceRemise_Value.Visible = False
            lblReferenceRemise.Visible = False
            lblNombreDEuroprelevementsSEPA_Value.Visible = False
            lblNombreDEuroprelevementsSEPA.Visible = False
            lblMontantDeLaRemiseEUR_Value.Visible = False
            lblMontantDeLaRemiseEUR.Visible = False
        Else
            ' This branch handles the last element and a missing array, and must undo every change
            ' the first branch makes.
            lblRemettant.ForeColor = Color.Black
            lblRemettant_Value.ForeColor = Color.Black
            lblContact_Value.ForeColor = Color.Black
            lblContact.ForeColor = Color.Black
            lblTelContact_Value.ForeColor = Color.Black
            lblTelContact.ForeColor = Color.Black
            lblFax_Value.ForeColor = Color.Black
            lblFax.ForeColor = Color.Black
            lblICS_Value.ForeColor = Color.Black
            lblICS.ForeColor = Color.Black
            lblSiret_Value.ForeColor = Color.Black
            lblSiret.ForeColor = Color.Black
            lblDomiciliation_Value.ForeColor = Color.Black
            lblDomiciliation.ForeColor = Color.Black
            lblBanque_Value.ForeColor = Color.Black
            lblBanque.ForeColor = Color.Black
            lblIBANSociete_Value.ForeColor = Color.Black
            lblIBANSociete.ForeColor = Color.Black
            lblDeviseDuCompte_Value.ForeColor = Color.Black
            lblDeviseDuCompte.ForeColor = Color.Black
            lblDateDExecution_Value.ForeColor = Color.Black
            lblDateDExecution.ForeColor = Color.Black
            lblReferenceRemise_Value.ForeColor = Color.Black
            lblReferenceRemise.ForeColor = Color.Black
            lblNombreDEuroprelevementsSEPA_Value.ForeColor = Color.Black
            lblNombreDEuroprelevementsSEPA.ForeColor = Color.Black
            lblMontantDeLaRemiseEUR_Value.ForeColor = Color.Black
            lblMontantDeLaRemiseEUR.ForeColor = Color.Black
            ' Visibility is reset for each label because an earlier print of the same band may
            ' have hidden it.
            lblRemettant.Visible = True
            lblRemettant_Value.Visible = True
            lblContact_Value.Visible = True
            lblContact.Visible = True
            lblTelContact_Value.Visible = True
            lblTelContact.Visible = True
            lblFax_Value.Visible = True
            lblFax.Visible = True
            lblICS_Value.Visible = True
            lblICS.Visible = True
            lblSiret_Value.Visible = True
            lblSiret.Visible = True
            lblDomiciliation_Value.Visible = True
            lblDomiciliation.Visible = True
            lblBanque_Value.Visible = True
            lblBanque.Visible = True
            lblIBANSociete_Value.Visible = True
            lblIBANSociete.Visible = True
            lblDeviseDuCompte_Value.Visible = True
            lblDeviseDuCompte.Visible = True
            lblDateDExecution_Value.Visible = True
            lblDateDExecution.Visible = True
            lblReferenceRemise_Value.Visible = True
            lblReferenceRemise.Visible = True
            lblNombreDEuroprelevementsSEPA_Value.Visible = True
            lblNombreDEuroprelevementsSEPA.Visible = True
            lblMontantDeLaRemiseEUR_Value.Visible = True
            ' Last of the 28 labels; the pairs follow the same order as in the first branch, which
            ' makes the two lists easy to compare when one is edited.
            lblMontantDeLaRemiseEUR.Visible = True
        End If
    End Sub


End Class
