' Stands in for Microsoft.Win32.TaskScheduler.TaskDefinition: a task's actions, triggers and
' settings, kept as XML between sessions.
Namespace Microsoft.Win32.TaskScheduler
    Public Class TaskDefinition

        Public ReadOnly Property Actions As New ActionCollection
        Public ReadOnly Property Triggers As New TriggerCollection
        Public ReadOnly Property Settings As New TaskSettings

        ''' <summary>
        ''' Saved in this stub's own XML layout, not in the Task Scheduler task schema that the real
        ''' definition's XmlText uses.
        ''' </summary>
        Friend Function VersXml(ByVal strNom As String, ByVal strUtilisateur As String, ByVal logon As TaskLogonType, ByVal dtDerniereExecution As Date) As XElement
            Dim x As New XElement("Tache", New XAttribute("Nom", strNom), New XAttribute("Active", Settings.Enabled),
                                  New XAttribute("Utilisateur", If(strUtilisateur, "")), New XAttribute("Connexion", logon.ToString()),
                                  New XAttribute("DerniereExecution", dtDerniereExecution.ToString("o")))
            For Each a As Action In Actions
                Dim e As ExecAction = CType(a, ExecAction)
                x.Add(New XElement("Executer", New XAttribute("Chemin", If(e.Path, "")), New XAttribute("Arguments", If(e.Arguments, "")),
                                   New XAttribute("Dossier", If(e.WorkingDirectory, ""))))
            Next
            For Each t As Trigger In Triggers
                Dim xt As New XElement(If(TypeOf t Is WeeklyTrigger, "Hebdomadaire", "Quotidien"), New XAttribute("Actif", t.Enabled),
                                       New XAttribute("Debut", t.StartBoundary.ToString("o")),
                                       New XAttribute("Intervalle", t.Repetition.Interval.ToString()), New XAttribute("Duree", t.Repetition.Duration.ToString()),
                                       New XAttribute("ArretFinDuree", t.Repetition.StopAtDurationEnd))
                If TypeOf t Is WeeklyTrigger Then
                    xt.Add(New XAttribute("Jours", CInt(CType(t, WeeklyTrigger).DaysOfWeek)), New XAttribute("Semaines", CType(t, WeeklyTrigger).WeeksInterval))
                Else
                    xt.Add(New XAttribute("Jours", CType(t, DailyTrigger).DaysInterval))
                End If
                x.Add(xt)
            Next
            Return x
        End Function

        Friend Shared Function DepuisXml(ByVal x As XElement) As TaskDefinition
            Dim td As New TaskDefinition
            td.Settings.Enabled = CBool(x.@Active)
            For Each xe As XElement In x.Elements("Executer")
                td.Actions.Add(New ExecAction(xe.@Chemin, If(xe.@Arguments = "", Nothing, xe.@Arguments), If(xe.@Dossier = "", Nothing, xe.@Dossier)))
            Next
            For Each xt As XElement In x.Elements()
                Dim t As Trigger
                Select Case xt.Name.LocalName
                    Case "Hebdomadaire"
                        t = New WeeklyTrigger(CType(CShort(xt.@Jours), DaysOfTheWeek), CShort(xt.@Semaines))
                    Case "Quotidien"
                        t = New DailyTrigger(CShort(xt.@Jours))
                    Case Else
                        Continue For
                End Select
                t.Enabled = CBool(xt.@Actif)
                t.StartBoundary = Date.Parse(xt.@Debut, Nothing, Globalization.DateTimeStyles.RoundtripKind)
                t.Repetition.Interval = System.TimeSpan.Parse(xt.@Intervalle)
                t.Repetition.Duration = System.TimeSpan.Parse(xt.@Duree)
                t.Repetition.StopAtDurationEnd = CBool(xt.@ArretFinDuree)
                td.Triggers.Add(t)
            Next
            Return td
        End Function

    End Class
End Namespace
