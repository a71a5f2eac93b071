' Saves a scheduled task in two stages: the form is checked, the batch file is written, and then a
' Windows Task Scheduler definition is built from the form's controls and registered.
' enregistrerForm drives this sequence. It turns the string results of controlerForm,
' enregistrerFichierBat and enregistrerTacheDansPlanificateur into message boxes and a Boolean,
' and each of these helpers reports success with the exact text "OK". The save-batch button runs
' it in Batch mode and closes the dialog only on True. Registration also reads class state shared
' with other parts: _tache, the task being edited, plus _versionTaskScheduler, blnNew and _batch.
Imports DevExpress.XtraEditors
Imports Microsoft.Win32.TaskScheduler

Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Returns True when the task is registered, or when registration is cancelled in BatchEtTache
    ''' mode, and False on any check, batch-file or scheduler error. In Batch mode, answering No to
    ''' the scheduler question reaches the end with no Return, so the Boolean default False comes
    ''' back and the dialog stays open.
    ''' </summary>
    Private Function enregistrerForm(ByVal typeEnregistrement As enumTypeEnregistrement) As Boolean
        Dim strMessage As String

        ' The check runs before anything is written, so a rejected form leaves both the batch file
        ' and the scheduler untouched.
        strMessage = controlerForm()
        If strMessage <> "OK" Then
            Call XtraMessageBox.Show("Erreur dans le contrôle avant l'enregistrement de la tâche : " & strMessage, "Erreur lors du contrôle de la tâche à enregistrer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' The batch file is written in both modes before any scheduler work. When this result is
        ' not "OK", neither mode branch matches and the final Else reports the batch error,
        ' whatever the mode.
        strMessage = enregistrerFichierBat()
        If (strMessage = "OK") AndAlso (typeEnregistrement = enumTypeEnregistrement.Batch) Then
            Dim diagResult1 As DialogResult = XtraMessageBox.Show("Fichier Batch correctement enregistré, souhaitez-vous l'éditer ? ", "Enregistrement du Batch réussi", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If diagResult1 = DialogResult.Yes Then
                ' Process.Start does not wait for Notepad, so the next question appears while the
                ' file may still be open in the editor.
                System.Diagnostics.Process.Start("notepad.exe", _batch.ParametresGeneraux.strCheminFichierBatch)
            End If
            Dim diagResult As DialogResult = XtraMessageBox.Show("Souhaitez-vous enregistrer la tâche dans le planificateur Windows ?", "Enregistrement dans le planificateur Windows", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If diagResult = DialogResult.Yes Then
                ' Unlike BatchEtTache mode, a cancelled login here returns "Opération annulée",
                ' which falls into the error branch below and yields False.
                strMessage = enregistrerTacheDansPlanificateur()
                If strMessage <> "OK" Then
                    Call XtraMessageBox.Show("Erreur lors de l'enregistrement de la tâche dans le planificateur : " & strMessage, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    Call XtraMessageBox.Show("Tache correctement " & CStr(If(blnNew, "insérée", "mise à jour")), "Tache correctement " & CStr(If(blnNew, "insérée", "mise à jour")), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return True
                End If
            End If
        ElseIf (strMessage = "OK") AndAlso (typeEnregistrement = enumTypeEnregistrement.BatchEtTache) Then
            strMessage = enregistrerTacheDansPlanificateur()
            ' Cancellation is reported as information and returns True, so the button handler will
            ' close the dialog with OK.
            If strMessage = "Opération annulée" Then
                Call XtraMessageBox.Show("Opération annulée par l'utilisateur", "Annulation", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            ElseIf strMessage <> "OK" Then
                Call XtraMessageBox.Show("Erreur lors de l'enregistrement de la tâche dans le planificateur : " & strMessage, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Else
                Call XtraMessageBox.Show("Tache correctement " & CStr(If(blnNew, "insérée", "mise à jour")), "Tache correctement " & CStr(If(blnNew, "insérée", "mise à jour")), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Else
            Call XtraMessageBox.Show("Erreur lors de la sauvegarde du fichier batch : " & strMessage, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns "OK", the exact text "Opération annulée" when the user backs out, or an error text.
    ''' The order is: credentials, then definition and trigger, then optional repetition, then
    ''' registration, and last the removal of the task under its old name.
    ''' </summary>
    Private Function enregistrerTacheDansPlanificateur() As String
        ' On OK the dialog is expected to leave a LoginMdpWindows in its Tag. TryCast yields
        ' Nothing for anything else, and that is handled like an empty login.
        Dim frmLoginMdp As New FormLoginMotDePasseWindows(_versionTaskScheduler.Minor)
        Dim _login As LoginMdpWindows = New LoginMdpWindows
        Dim _demandeLoginMdp As Boolean = False
        If frmLoginMdp.ShowDialog = Windows.Forms.DialogResult.OK Then
            _login = TryCast(frmLoginMdp.Tag, LoginMdpWindows)
        Else
            Return "Opération annulée"
        End If
        ' A missing login only triggers a warning. If the user goes on, registration below uses
        ' the current Windows identity.
        If _login Is Nothing OrElse _login.Login = Nothing OrElse _login.Login = String.Empty Then : _demandeLoginMdp = True : End If
        If _demandeLoginMdp = True Then
            If XtraMessageBox.Show("En ne renseignant pas d'identifiant Windows, la tâche risque de ne pas s'exécuter, poursuivre l'enregistrement de la tâche ?", "Continuer sans identifiants Windows ?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                Return "Opération annulée"
            End If
        End If

        Dim ts As New TaskService
        Try
            ' This prefixed, trimmed name is the one registered, and the one the previous task's name
            ' is compared with to tell whether the title changed.
            Dim strTitre As String = gstrNomDebutTachePlanifiee & " " & txtIntituleTache.Text.Trim
            Dim td As TaskDefinition = ts.NewTask
            ' The action runs the path typed in beCheminBatch, with no arguments and no working
            ' directory.
            td.Actions.Add(New ExecAction(beCheminBatch.Text, Nothing, Nothing))
            td.Settings.Enabled = chkTacheActivee.Checked
            If chkChaqueJour.Checked = True Then
                Dim dailyTrigger As New DailyTrigger
                ' CShort and CDate throw on text they cannot convert. The outer Catch turns that
                ' into the registration error string instead of a crash.
                dailyTrigger.DaysInterval = CShort(txtNombreJoursRepetition.Text)
                Dim dtLancementTache As Date = CDate(dateLancementTache.EditValue)
                Dim horaireTache As Date = CDate(teLancementTache.EditValue)
                ' Only the day is taken from dateLancementTache and only the clock time from
                ' teLancementTache. For example, a chosen day combined with a time value of
                ' 08:30:00 starts the trigger at 08:30:00 on that day, whatever date the time
                ' editor holds.
                Dim dateHeureLancementTache As New Date(dtLancementTache.Year, dtLancementTache.Month, dtLancementTache.Day, horaireTache.Hour, horaireTache.Minute, horaireTache.Second)
                dailyTrigger.StartBoundary = dateHeureLancementTache
                td.Triggers.Add(dailyTrigger)
            Else
                Dim weeklyTrigger As New WeeklyTrigger
                weeklyTrigger.WeeksInterval = CShort(txtNombreSemainesRepetitions.Text)
                ' The day mask starts empty, and each ticked box ORs its flag in. Monday and
                ' Friday ticked give Monday Or Friday.
                weeklyTrigger.DaysOfWeek = CType(0, DaysOfTheWeek)
                If chkLundi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Monday : End If
                If chkMardi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Tuesday : End If
                If chkMercredi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Wednesday : End If
                If chkJeudi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Thursday : End If
                If chkVendredi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Friday : End If
                If chkSamedi.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Saturday : End If
                If chkDimanche.Checked = True Then : weeklyTrigger.DaysOfWeek = weeklyTrigger.DaysOfWeek Or DaysOfTheWeek.Sunday : End If
                Dim dtLancementTacheweekly As Date = CDate(dateLancementTache.EditValue)
                Dim horaireTacheweekly As Date = CDate(teLancementTache.EditValue)
                Dim dateHeureLancementTacheweekly As New Date(dtLancementTacheweekly.Year, dtLancementTacheweekly.Month, dtLancementTacheweekly.Day, horaireTacheweekly.Hour, horaireTacheweekly.Minute, horaireTacheweekly.Second)
                weeklyTrigger.StartBoundary = dateHeureLancementTacheweekly
                td.Triggers.Add(weeklyTrigger)
            End If
            ' Repetition is applied only to the first trigger. This method adds exactly one,
            ' either daily or weekly.
            If td.Triggers.Count > 0 AndAlso cboRepetitionTache.Text <> String.Empty Then

                With td.Triggers(0)
                    If cboRepetitionTache.Text IsNot Nothing AndAlso cboRepetitionTache.Text <> String.Empty AndAlso cboRepetitionTache.Text.ToString.Split(" "c).Length > 0 Then
                        Dim intNbHeures As Integer = -1
                        Dim intNbHeuresPourUneDureeDe As Integer = -1
                        Dim intNbMinutesPourUneDureeDe As Integer = -1

                        ' The duration combo is read as a leading number before the first space
                        ' plus a unit word. Words containing "heure" count as hours, "jour" as
                        ' days converted to hours, "minute" as minutes, and "indéfiniment" sets
                        ' both to 0. A non-numeric leading word gives 0, because TryParse writes 0
                        ' when it fails.
                        If cboRepetitionPourUneDureeDe.Text.ToLower.Contains("heure") = True Then : Integer.TryParse(cboRepetitionPourUneDureeDe.Text.ToString.Split(" "c)(0), intNbHeuresPourUneDureeDe)
                        ElseIf cboRepetitionPourUneDureeDe.Text.ToLower.Contains("jour") = True Then
                            Integer.TryParse(cboRepetitionPourUneDureeDe.Text.ToString.Split(" "c)(0), intNbHeuresPourUneDureeDe)
                            ' For example, "2 jours" parses to 2 and becomes 48 hours.
                            If intNbHeuresPourUneDureeDe <> -1 Then : intNbHeuresPourUneDureeDe *= 24 : End If
                        ElseIf cboRepetitionPourUneDureeDe.Text.ToLower.Contains("minute") = True Then : Integer.TryParse(cboRepetitionPourUneDureeDe.Text.ToString.Split(" "c)(0), intNbMinutesPourUneDureeDe)
                        ElseIf cboRepetitionPourUneDureeDe.Text.ToLower.Contains("indéfiniment") = True Then : intNbMinutesPourUneDureeDe = 0 : intNbHeuresPourUneDureeDe = 0
                        End If

                        Dim intNbMinutesRepetition As Integer = -1

                        ' The interval text is read as hours when it contains "heure" and as
                        ' minutes otherwise. "1 heure" gives a one-hour interval and "30 minutes"
                        ' a thirty-minute one.
                        If cboRepetitionTache.Text.ToLower.Contains("heure") = True Then
                            Integer.TryParse(cboRepetitionTache.Text.ToString.Split(" "c)(0), intNbHeures)
                            If intNbHeures <> -1 Then
                                ' Unmatched parts stay at -1 and are turned into 0 here. A
                                ' duration combo with no recognised unit therefore gives the same
                                ' zero span as "indéfiniment".
                                Dim tpsDuree As New System.TimeSpan(If(intNbHeuresPourUneDureeDe = -1, 0, intNbHeuresPourUneDureeDe), If(intNbMinutesPourUneDureeDe = -1, 0, intNbMinutesPourUneDureeDe), 0)
                                .Repetition.Duration = tpsDuree

                                Dim tps As New System.TimeSpan(intNbHeures, 0, 0)
                                .Repetition.Interval = tps
                                ' A run still in progress is not stopped when the repetition
                                ' duration ends.
                                .Repetition.StopAtDurationEnd = False
                            End If
                        Else
                            Integer.TryParse(cboRepetitionTache.Text.ToString.Split(" "c)(0), intNbMinutesRepetition)
                            If intNbMinutesRepetition <> -1 Then
                                Dim tpsDuree As New System.TimeSpan(If(intNbHeuresPourUneDureeDe = -1, 0, intNbHeuresPourUneDureeDe), If(intNbMinutesPourUneDureeDe = -1, 0, intNbMinutesPourUneDureeDe), 0)
                                .Repetition.Duration = tpsDuree

                                Dim tps As New System.TimeSpan(0, intNbMinutesRepetition, 0)
                                .Repetition.Interval = tps
                                .Repetition.StopAtDurationEnd = False
                            End If
                        End If

                    End If
                End With
            End If

            ' Without a login the task is registered for the current Windows account with S4U, so
            ' no password is passed or stored.
            If _login Is Nothing OrElse _login.Login Is Nothing OrElse _login.Login = String.Empty Then
                ts.RootFolder.RegisterTaskDefinition(strTitre, td, TaskCreation.CreateOrUpdate, System.Security.Principal.WindowsIdentity.GetCurrent.Name, Nothing, TaskLogonType.S4U, Nothing)
            Else
                If _login.Mdp Is Nothing Then : _login.Mdp = String.Empty : End If
                Dim bEnregistre As Boolean = False
                Dim lstErr As New List(Of String)
                ' Three logon types are tried in turn, Password, then InteractiveTokenOrPassword,
                ' then InteractiveToken. The first that registers without throwing wins.
                Try
                    ts.RootFolder.RegisterTaskDefinition(strTitre, td, TaskCreation.CreateOrUpdate, _login.Login, _login.Mdp, TaskLogonType.Password, Nothing)
                    bEnregistre = True
                Catch ex As Exception
                    lstErr.Add(ex.Message)
                End Try
                If bEnregistre = False Then
                    Try
                        ts.RootFolder.RegisterTaskDefinition(strTitre, td, TaskCreation.CreateOrUpdate, _login.Login, _login.Mdp, TaskLogonType.InteractiveTokenOrPassword, Nothing)
                        bEnregistre = True
                    Catch ex As Exception
                        lstErr.Add(ex.Message)
                    End Try
                End If
                If bEnregistre = False Then
                    Try
                        ts.RootFolder.RegisterTaskDefinition(strTitre, td, TaskCreation.CreateOrUpdate, _login.Login, _login.Mdp, TaskLogonType.InteractiveToken, Nothing)
                        bEnregistre = True
                    Catch ex As Exception
                        lstErr.Add(ex.Message)
                    End Try
                End If
                ' The text starts with a line break because enregistrerForm appends it after its
                ' own error prefix.
                If bEnregistre = False Then : Return vbCrLf & "Veuillez vérifier vos identifiants Windows ou enregistrer la tâche sans login Windows, la tâche s'enregistrera avec vos identifiants actuels." : End If
            End If
            Try
                ' TaskCreation.CreateOrUpdate above replaces a task already under the new name only
                ' once the new definition is registered; editing then deletes the task under its
                ' previous name, so a changed title leaves no old task behind.
                If _tache IsNot Nothing AndAlso Not String.Equals(_tache.Name, strTitre, StringComparison.OrdinalIgnoreCase) Then
                    ts.RootFolder.DeleteTask(_tache.Name)
                End If
            Catch ex As Exception
                ' This runs after the new definition is already registered. A failure here
                ' therefore reports an error even though the task under the new title exists.
                Return "Erreur lors de la suppression de la tâche " & strTitre & ex.Message & vbCrLf & ex.StackTrace
            End Try
        Catch ex As Exception
            Return "Erreur lors de l'enregistrement de la tâche planifiée : " & ex.Message & vbCrLf & ex.StackTrace
        End Try
        ' Reached only when registration succeeded and no old-named task deletion threw.
        Return "OK"
    End Function

#End Region

#Region "Events"

    ''' <summary>
    ''' Runs the Batch flow and closes the form with OK only when enregistrerForm returns True. On
    ''' False the form stays open for correction.
    ''' </summary>
    Private Sub sbSauvegarderBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSauvegarderBatch.Click
        Dim bReussite As Boolean = enregistrerForm(enumTypeEnregistrement.Batch)
        If bReussite = True Then : Me.DialogResult = Windows.Forms.DialogResult.OK : End If
    End Sub

#End Region

End Class
