' Modal prompt asking for a password before forcing an action that would push a society's
' outstanding amount outside its limits. The expected password comes from the constructor, and the
' Closing handler compares it with the typed one whenever the dialog closes with OK.
Imports TurboDLL.General

Public Class FormDemandeMDPCoface

    Dim strMotdePasse As String = ""


    Public Sub New(ByVal strTexte As String, ByVal strMdp As String)

        MyBase.New()

        InitializeComponent()


        strMotdePasse = strMdp

        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
        lblQuestion.Text = Traduire("Cette action entraînera un risque de l'encours hors des limites pour cette société")
        ' The caller's text is inserted in parentheses between the two translated sentences.
        lblQuestion.Text &= " (" & strTexte & ")." & vbNewLine & vbNewLine
        lblQuestion.Text &= Traduire("Pour forcer cette action, veuillez saisir votre mot de passe.")

    End Sub

#Region " Code généré par le Concepteur Windows Form "

    Private Sub FormDemandeMdpCoface_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking help as handled stops the default help behaviour.
        hlpevent.Handled = True
    End Sub

    Private Sub FormDemandeMdpCoface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' A wrong password on OK shows message 8202, cancels the close and refocuses the field; any
    ''' other result closes without checking.
    ''' </summary>
    Private Sub FormDemandeMdpCoface_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = DialogResult.OK Then
            If txtMDP.Text <> strMotdePasse Then
                AlerteAfficherMessage(8202)
                e.Cancel = True
                txtMDP.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter and Escape go through the OK and Cancel buttons, so the same Closing check applies.
    ''' </summary>
    Private Sub FormDemandeMdpCoface_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, txtMDP.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnAnnuler.PerformClick()
        End If
    End Sub

#End Region

End Class
