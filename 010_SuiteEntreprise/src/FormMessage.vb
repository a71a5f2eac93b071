' Keeps a code for the last button clicked (1 to 4) and copies it into Tag when the form closes,
' so the caller reads the user's choice from Tag afterwards.
Imports System.ComponentModel
Imports TurboDLL.General
Imports System.io

Public Class FormMessage
    Private intRetour As Integer = 4

    Public Sub New()

        InitializeComponent()

        Me.Icon = IconeSuiteEntreprise
        Me.Text = gstrNomProduit
        GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub btnToutForcer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToutForcer.Click
        intRetour = 1
    End Sub

    Private Sub btnToutAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToutAnnuler.Click
        intRetour = 2
    End Sub

    Private Sub btnForcer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForcer.Click
        intRetour = 3
    End Sub

    Private Sub btnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuler.Click
        intRetour = 4
    End Sub

    Private Sub FormMessage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs however the form is dismissed, so Tag also gets a code when no button was clicked.
        Me.Tag = intRetour
    End Sub

    Private Sub FormMessage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Resetting on each load means closing without a click reports 4, the same code as
        ' btnAnnuler.
        intRetour = 4
        btnAnnuler.Focus()
    End Sub

End Class
