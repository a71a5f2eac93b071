Partial Public Class FormDestinataireSMR

    ''' <summary>No recipient, account or bank chosen: the id fields and the combo index hold -1.</summary>
    Private Const vbgNONSELECTED As Integer = -1

    ' What the TestEnregistrer functions decide, as EnregistrerDestinataire reads it: nothing to
    ' write, update the existing record, create it, cancel the save, or keep the existing record and
    ' go on without saving.
    Private Const cTestEnregistrerPasAFaire As Integer = 0
    Private Const cTestEnregistrerExiste As Integer = 1
    Private Const cTestEnregistrerExisteEtOKPourEnregistrer As Integer = 2
    Private Const cTestEnregistrerAnnuler As Integer = 3
    Private Const cTestEnregistrerAnnulerEtAfficherFormulaireSuivant As Integer = 4

End Class
