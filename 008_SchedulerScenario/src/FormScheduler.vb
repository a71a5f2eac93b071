''' <summary>
''' Waits for a scheduled minute, then starts Turbo_Teletransmission.exe with the scenario and
''' optional profile and ends the whole application. Main must fill the shared Nom_scenario,
''' Heure_Scenario and Profil fields before showing this form.
''' </summary>
Public Class FormScheduler
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = IconeSuiteEntreprise
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        LabelHeureNow.Text = Format(Now, "HH:mm:ss")

        Try
            ' Only the first five characters are compared, so an Heure_Scenario of "08:30:00"
            ' fires on any tick between 08:30:00 and 08:30:59.
            If Format(Now, "HH:mm") = Mid(Heure_Scenario, 1, 5) Then
                Dim commande As String
                ' Embedded quotes are stripped so the scenario name cannot close its quoted
                ' argument early.
                commande = Application.StartupPath & "\Turbo_Teletransmission.exe /sce+""" & Replace(Nom_scenario, """", "") & """ /auto+ /autoclose+"

                If Profil <> "" Then
                    commande = commande & " /profils+""" & Replace(Profil, """", "") & """"
                End If

                ' Shell returns without waiting, and End then stops the process, so it launches
                ' once.
                Shell(commande, 1, False)
                End
            End If

        Catch ex As Exception
            End
        End Try
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FormScheduler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelHeureNow.Text = Format(Now, "HH:mm:ss")
        LabelHeureScenario.Text = "Démarrage du scénario " & Nom_scenario & " à : " & Heure_Scenario
    End Sub

    ''' <summary>
    ''' A double-click launches the same command at once, without waiting for the scheduled time.
    ''' </summary>
    Private Sub LabelHeureScenario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelHeureScenario.DoubleClick
        Dim commande As String
        commande = Application.StartupPath & "\Turbo_Teletransmission.exe /sce+""" & Replace(Nom_scenario, """", "") & """ /auto+ /autoclose+"

        If Profil <> "" Then
            commande = commande & " /profils+""" & Replace(Profil, """", "") & """"
        End If

        Shell(commande, 1, False)

        End
    End Sub
End Class
