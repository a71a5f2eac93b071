' Checks the scenario scheduler end to end. Two tests start SchedulerScenario.exe under mono as a
' separate process and check its exit code. One of them also waits for the
' Turbo_Teletransmission.log that the launched program writes. The third calls Main in this
' process through reflection, while a Repondeur answers the scheduler form. Every test first
' deletes that log, so its presence or absence reflects only the current run.
Imports System.Reflection
Imports System.Threading

Public Class SchedulerScenarioTests

    ''' <summary>
    ''' The log sits in the test output folder, next to SchedulerScenario.exe, so the launched
    ''' program writes it where the tests read it.
    ''' </summary>
    Private ReadOnly dossier As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly journal As String = Path.Combine(dossier, "Turbo_Teletransmission.log")

    ' Sub Main(CmdArgs) of Module Main, as the task scheduler starts it.
    Private Shared Sub LancerMain(ByVal ParamArray CmdArgs() As String)
        ' Invoke gets CmdArgs wrapped in an Object array, so the whole string array reaches Main
        ' as its single parameter and is not spread over several.
        Dim main As MethodInfo = GetType(SchedulerScenario.FormScheduler).Assembly.GetType("SchedulerScenario.Main").GetMethod("Main")
        main.Invoke(Nothing, New Object() {CmdArgs})
    End Sub

    <Fact>
    Public Sub A_l_heure_du_scenario_lance_Turbo_Teletransmission_et_se_termine()
        File.Delete(journal)
        ' The minute must not change between the launch and the first tick.
        If Now.Second >= 55 Then Thread.Sleep((61 - Now.Second) * 1000)
        ' The scenario name is quoted because it contains spaces, and /heure+ is the current hour
        ' and minute, so the scenario is due at once.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dossier, "SchedulerScenario.exe") & """ ""/sce+Relevés du matin"" /heure+" & Format(Now, "HH:mm") & " /profils+Compta")
        info.UseShellExecute = False
        Using programme As Process = Process.Start(info)
            Assert.True(programme.WaitForExit(15000), "le programme ne s'est pas terminé")
            Assert.Equal(0, programme.ExitCode)
        End Using
        ' Turbo_Teletransmission.exe is started without waiting for it.
        Dim attente As Date = Now.AddSeconds(10)
        ' Polls every 100 ms for up to 10 s, because the launched program may still be starting
        ' after the scheduler has exited.
        While Not File.Exists(journal) AndAlso Now < attente
            Thread.Sleep(100)
        End While
        ' Exactly one line: the scenario quoted again, /auto+ and /autoclose+ added, and the
        ' profile passed through.
        Assert.Equal({"""/sce+Relevés du matin"" /auto+ /autoclose+ /profils+Compta"}, File.ReadAllLines(journal))
    End Sub

    <Fact>
    Public Sub Sans_argument_dit_qu_il_manque_des_parametres_et_se_termine()
        File.Delete(journal)
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(dossier, "SchedulerScenario.exe") & """")
        info.UseShellExecute = False
        Using programme As Process = Process.Start(info)
            ' MsgBox titles its box with the program's name; the scheduler form has its own title.
            Dim fermees As Integer = 0
            Dim attente As Date = Now.AddSeconds(10)
            ' Stops at the first pass that closes a window, after 10 s, or when the process has
            ' already exited.
            While fermees = 0 AndAlso Now < attente AndAlso Not programme.HasExited
                Thread.Sleep(100)
                fermees = FenetresX11.FermerFenetres("SchedulerScenario")
            End While
            Assert.Equal(1, fermees)
            Assert.True(programme.WaitForExit(10000), "le programme ne s'est pas terminé")
            Assert.Equal(0, programme.ExitCode)
        End Using
        Assert.False(File.Exists(journal))
    End Sub

    <Fact>
    Public Sub Annuler_ferme_sans_lancer_le_scenario()
        File.Delete(journal)
        ' Two hours ahead, so the scenario is not yet due and the form stays open for the
        ' Repondeur to cancel.
        Dim heure As String = Format(Now.AddHours(2), "HH:mm")
        Dim titres As New List(Of String)
        Using New Repondeur(Sub(frm)
                                Dim formulaire = TryCast(frm, SchedulerScenario.FormScheduler)
                                If formulaire Is Nothing Then Return
                                titres.Add(formulaire.Controls("LabelHeureScenario").Text)
                                CType(formulaire.Controls("BtnAnnuler"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                            End Sub)
            LancerMain("/sce+Relevés du matin", "/heure+" & heure)
        End Using
        ' A single title shows the form was handed over once, and that it shows the hour passed on
        ' the command line.
        Assert.Equal({"Démarrage du scénario Relevés du matin à : " & heure}, titres)
        Assert.False(File.Exists(journal))
    End Sub

End Class
