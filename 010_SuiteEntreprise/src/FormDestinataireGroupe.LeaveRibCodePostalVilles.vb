' Handles focus-leave events on the RIB, postal code and city controls, plus the grid's auto check
' box. The RIB and postal code handlers hand their field values and related controls to shared
' General helpers, while the city combo's text is copied into txtVille. The check box handler
' writes its state into the focused row's DEST_AUTO cell, then calls
' MajCaractPrelAutoDansGroupbox.
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    '**************************************************************
    '                  DECLARATION DES VARIABLES
    '**************************************************************

    Public Delegate Sub InvalidUserEntryEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


    '**************************************************************
    '                 DECLARATIONS TEXTBOX RIB/IBAN
    '***************************************************************
    '****************************************************************************************************
    '****************************************************************************************************
    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib1.Leave, _
                                                       txtnumRib2.Leave
        ' Both RIB boxes share this handler, so leaving either one sends the current text of both
        ' to the helper.
        General.GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, objTableDestinataire, "DOD_AGENCE", strLibelleCompteInitial, _
                                             cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, Nothing)
    End Sub

    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodePostal.Leave
        ' The form itself and strCodePostalInitial are passed along with the city combo and text
        ' box.
        General.GeneralRecuperVilleEtAfficherListe(txtnumCodePostal.Text, cboVilles, txtVille, strCodePostalInitial, Me)
    End Sub


    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave
        ' Any text shown in the combo is copied, including an empty string.
        txtVille.Text = Me.cboVilles.Text
    End Sub

    Private Sub RepositoryItemCheckEditAuto_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditAuto.EditValueChanged
        ' A Nothing EditValue converts to False, so it takes the Else branch.
        If CBool(CType(sender, CheckEdit).EditValue) = True Then
            Me.GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_AUTO", True)
        Else
            Me.GridViewGroupe.SetRowCellValue(Me.GridViewGroupe.FocusedRowHandle, "DEST_AUTO", False)
        End If
        ' Runs on both branches, only after DEST_AUTO has been written for the focused row.
        MajCaractPrelAutoDansGroupbox()
    End Sub

End Class
