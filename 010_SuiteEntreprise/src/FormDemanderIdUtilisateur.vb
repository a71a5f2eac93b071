' Dialog that asks for a new numeric user Id. On an OK close, a numeric entry that differs from
' the global gintIdUtilisateur replaces that global; any other entry raises alert 11173 instead.
Imports System.ComponentModel
Imports TurboDLL.General

Public Class FormDemanderIdUtilisateur
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Label1.Text = "Saisissez un nouvel Id utilisateur (différent de " & CStr(gintIdUtilisateur) & ") : "

        GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Closes with any other result leave the global Id untouched.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' AndAlso keeps CDbl from running on non-numeric text, and comparing as Double means
            ' "7.0" counts as equal to a current Id of 7, so it is refused.
            If IsNumeric(txtnumID.Text) AndAlso CDbl(txtnumID.Text) <> gintIdUtilisateur Then
                gintIdUtilisateur = txtnumID.Text
            Else
                Alerte1.AlerteAfficherMessage(11173, "", "", "")
            End If
        End If
    End Sub

End Class
