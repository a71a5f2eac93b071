' Lists the Windows scheduled tasks whose names start with the prefix held in
' gstrNomDebutTachePlanifiee, using the Task Scheduler managed library. The user can create, edit,
' run, enable, disable or delete these tasks from the grid, its buttons and its context menu. The
' DataTable DT is built once in the Load handler, and chargerGrille rereads the scheduler into it
' after every action. Handlers find the selected task by the grid row's "Nom" value.
' analyseFichierBatch parses the batch file run by each task's first action into a FichierBatch,
' whose getTypeBatch gives the "Type" label. A separate button rewrites mapped network drive
' letters into UNC paths in the local and shared XML configurations and in database path columns.
Imports ClassImpression
Imports System.Text
Imports System.Data.OleDb
Imports Microsoft.Win32.TaskScheduler
Imports System.Linq
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors

''' <summary>
''' Every handler passes the grid's "Nom" value back to the Task Scheduler as a task name, so that
''' column must hold the exact registered name.
''' </summary>
Public Class FormGestionTachesPlanifiees
    ''' <summary>
    ''' Shared grid source with columns Active, Nom, Type, Dernière exécution and Prochaine
    ''' exécution. The Load handler creates it, and chargerGrille clears and refills it, so it must
    ''' exist before chargerGrille first runs.
    ''' </summary>
    Dim DT As DataTable = Nothing

    ''' <summary>
    ''' Icons and logos come from General after InitializeComponent. The translation pass also runs
    ''' after InitializeComponent, because it walks the controls on Me, which must already exist.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise

        LogoEvreRa.Image = General.LogoBandeau

        ' Traduction de la fiche
        TurboDLL.General.GeneralRechercherControlATraduire(Me)


    End Sub

    ''' <summary>
    ''' Setting Handled stops the help request from bubbling to parent controls, so F1 on this form
    ''' has no further effect.
    ''' </summary>
    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
    End Sub

    ''' <summary>
    ''' Walks the folder tree depth-first: it keeps the matching tasks of the current folder, then
    ''' appends those of each subfolder by recursion. The prefix test is case-sensitive, and a
    ''' folder with no matches returns an empty list.
    ''' </summary>
    Private Function ListerLesTaches(ByVal fld As TaskFolder) As List(Of Task)
        Dim lstTachesSe As New List(Of Task)
        For Each tsk As Task In fld.Tasks
            If tsk.Name.StartsWith(gstrNomDebutTachePlanifiee) Then
                lstTachesSe.Add(tsk)
            End If
        Next

        For Each sfld As TaskFolder In fld.SubFolders
            ' tasks in sfld
            ' and sub-folders follow the same pattern:
            lstTachesSe.AddRange(ListerLesTaches(sfld))
        Next
        Return lstTachesSe
    End Function
    ''' <summary>
    ''' Rebuilds every grid row from the live scheduler. Rows are cleared first, so a task deleted
    ''' elsewhere disappears and a new one shows up.
    ''' </summary>
    Private Sub chargerGrille()
        DT.Rows.Clear()

        Dim lstTaches As New List(Of Task)

        Using ts As New TaskService()
            lstTaches = ListerLesTaches(ts.RootFolder)
        End Using

        For Each tsk As Task In lstTaches
            Dim DR As DataRow = DT.NewRow
            DR("Active") = tsk.Enabled
            DR("Nom") = tsk.Name

            ' Only the first action is read and treated as an ExecAction, whose Path is the batch
            ' file. A task with no action leaves its Type cell empty.
            If tsk.Definition.Actions.Count > 0 Then
                Dim act As ExecAction = CType(tsk.Definition.Actions(0), ExecAction)

                ' Parse du fichier batch
                Dim batch As FichierBatch = New FichierBatch()
                ' On failure, the error text from analyseFichierBatch is shown in the Type column
                ' instead of a label, so an unreadable batch is still listed.
                Dim strErr As String = analyseFichierBatch(batch, act.Path)
                If strErr <> "OK" Then
                    DR("Type") = strErr
                Else
                    DR("Type") = batch.getTypeBatch()
                End If
            End If

            ' The last run is worded as past ("Il y a …") and the next run as future ("Dans …"). A
            ' date more than 365 days from now in either direction, such as DateTime.MinValue,
            ' shows "Jamais".
            DR("Dernière exécution") = calculerDeltaTemps(tsk.LastRunTime, True)
            DR("Prochaine exécution") = calculerDeltaTemps(tsk.NextRunTime, False)
            DT.Rows.Add(DR)
        Next
        GridControl1.DataSource = DT
        ' Column 0 is the Boolean "Active" column; it is narrowed to about a checkbox's width.
        GridView1.Columns(0).Width = 20
    End Sub

    ''' <summary>
    ''' The table schema is set up before the first load, because chargerGrille only adds rows and
    ''' assumes these column names.
    ''' </summary>
    Private Sub FormAPropos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GeneralAfficherForm(Me)

        DT = New DataTable

        Dim Cols = DT.Columns
        ' "Active" is typed Boolean so the grid shows it as a checkbox and TryParse of its text
        ' works later. The other columns take the default String type.
        Cols.Add("Active", GetType(Boolean))
        Cols.Add("Nom")
        Cols.Add("Type")
        Cols.Add("Dernière exécution")
        Cols.Add("Prochaine exécution")
        Cols = Nothing

        chargerGrille()

    End Sub

    ''' <summary>
    ''' Subtracts the date from DateTime.Now, so future dates give a negative span, which
    ''' timeSpanToString turns positive. blnIsDansPasse only picks the wording.
    ''' </summary>
    Private Function calculerDeltaTemps(dateFrom As DateTime, ByVal blnIsDansPasse As Boolean) As String
        Dim deltaTemps As TimeSpan = DateTime.Now - dateFrom
        Dim str As New StringBuilder()
        Dim strDate As String = timeSpanToString(deltaTemps)
        ' timeSpanToString signals a span over 365 days with the lowercase sentinel "jamais"; it
        ' is mapped here to the capitalised label without a prefix.
        If strDate = "jamais" Then
            Return "Jamais"
        End If

        If blnIsDansPasse Then
            str.Append("Il y a ").Append(strDate)
        Else
            str.Append("Dans ").Append(strDate)
        End If
        Return str.ToString
    End Function

    ''' <summary>
    ''' Example: 1 day, 2 hours, 0 minutes and 5 seconds gives "1 jour, 2 heures, 5 secondes". The
    ''' zero minute part is dropped, and the plural "s" is added only when a part is not 1.
    ''' Milliseconds are ignored, so 500 ms gives "0 seconde".
    ''' </summary>
    Public Function timeSpanToString(ByVal span As TimeSpan) As String
        ' Negating a negative span yields its absolute value, so past and future dates are
        ' formatted alike.
        If span.TotalMilliseconds < 0 Then
            span = TimeSpan.FromMilliseconds(span.TotalMilliseconds * -1)
        End If

        ' Checked after the sign flip, so the 365-day cutoff holds on both sides of now.
        If span.TotalDays > 365 Then
            Return "jamais"
        End If


        ' Each part appears only when its component is above zero. Every part but the seconds ends
        ' with ", ", which the next statement trims when seconds are zero. Example: 3 hours
        ' exactly gives "3 heures, " then "3 heures".
        Dim formatted As String = String.Format("{0}{1}{2}{3}", _
           If(span.Duration.Days > 0, String.Format("{0:0} jour{1}, ", span.Days, If(span.Days = 1, String.Empty, "s")), String.Empty), _
           If(span.Duration.Hours > 0, String.Format("{0:0} heure{1}, ", span.Hours, If(span.Hours = 1, String.Empty, "s")), String.Empty), _
           If(span.Duration.Minutes > 0, String.Format("{0:0} minute{1}, ", span.Minutes, If(span.Minutes = 1, String.Empty, "s")), String.Empty), _
           If(span.Duration.Seconds > 0, String.Format("{0:0} seconde{1}", span.Seconds, If(span.Seconds = 1, String.Empty, "s")), String.Empty))

        If formatted.EndsWith(", ") Then formatted = formatted.Substring(0, formatted.Length - 2)

        ' All four components zero, that is, a span under one second.
        If String.IsNullOrEmpty(formatted) Then
            formatted = "0 seconde"
        End If

        Return formatted
    End Function

    ''' <summary>
    ''' The editor is opened with no task name, which the edit handlers do not do. The grid is
    ''' reloaded whatever the dialog result, so a task created there appears at once.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbNouveau.Click
        ' Créer un nouveau batch
        Using f As New FormAjoutModificationTachesPlanifiees
            f.ShowDialog()
        End Using
        chargerGrille()
    End Sub

    ''' <summary>
    ''' Closing with OK is the only result this form sets, from this button and from Escape.
    ''' </summary>
    Private Sub sbOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Escape closes the form like the OK button; F5 rereads the scheduler.
    ''' </summary>
    Private Sub FormGestionTachesPlanifiees_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ElseIf e.KeyCode = Keys.F5 Then
            chargerGrille()
        End If
    End Sub

    Private Sub sbModifier_Click(sender As Object, e As EventArgs) Handles sbModifier.Click
        ' A null focused row, for example an empty grid, leaves the handler without opening the
        ' editor.
        Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
        If drv Is Nothing Then
            Exit Sub
        End If

        Dim nomBatch As String = CStr(drv("Nom"))
        ' The name constructor opens the editor on an existing task. The reload afterwards shows
        ' any renamed or changed task.
        Using f As New FormAjoutModificationTachesPlanifiees(nomBatch)
            f.ShowDialog()
        End Using
        chargerGrille()
    End Sub

    ''' <summary>
    ''' Opens the editor like sbModifier, but without the null check. Any exception, including one
    ''' from a missing focused row, is ignored, and the grid is then not reloaded.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' On double-clique sur une tâche => on l'édite
        Try
            Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
            Dim nomBatch As String = CStr(drv("Nom"))
            Using f As New FormAjoutModificationTachesPlanifiees(nomBatch)
                f.ShowDialog()
            End Using
            chargerGrille()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The grid is reloaded whether or not the deletion was confirmed. Failures inside removeTache
    ''' are reported by removeTache itself, so the outer Catch only swallows exceptions from reading
    ''' the row.
    ''' </summary>
    Private Sub sbDelete_Click(sender As Object, e As EventArgs) Handles sbDelete.Click
        Try
            Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
            If drv Is Nothing Then
                Exit Sub
            End If

            Dim nomBatch As String = CStr(drv("Nom"))
            If XtraMessageBox.Show("Supprimer la tâche '" & drv("Nom").ToString & "' ?", "Supprimer la tâche", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                removeTache(CStr(drv("Nom")))
            End If

            chargerGrille()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' FindTask with True searches every folder. The deletion then goes through RootFolder by name.
    ''' Errors, including the task vanishing between the two calls, are shown with their stack trace
    ''' rather than thrown.
    ''' </summary>
    Private Sub removeTache(strNomTache As String)
        Try
            Using ts As TaskService = New TaskService
                If ts.FindTask(strNomTache, True) IsNot Nothing Then
                    ts.RootFolder.DeleteTask(strNomTache)
                End If
            End Using
        Catch ex As Exception
            XtraMessageBox.Show("Erreur lors de la suppression de la tâche : " & ex.Message & Chr(13) & Chr(10) & ex.StackTrace)
        End Try
    End Sub

    Private Sub sbOuvrirPlanificateurTaches_Click(sender As Object, e As EventArgs) Handles sbOuvrirPlanificateurTaches.Click
        Try
            ' Runs Control with the argument schedtasks, which opens the Windows Task Scheduler
            ' console. A launch failure is reported, not thrown.
            Process.Start("Control", "schedtasks")
        Catch ex As Exception
            XtraMessageBox.Show("Impossible d'ouvrir le planificateur des tâches : " + ex.Message + Chr(13) + Chr(10) + ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Only the Delete key acts here. The grid is reloaded only after a confirmed deletion, and any
    ''' exception is ignored.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        Try
            Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
            If drv Is Nothing Then
                Exit Sub
            End If

            Dim nomBatch As String = CStr(drv("Nom"))

            ' On supprime la tâche à la suppression
            If (e.KeyCode = Keys.Delete) Then
                If XtraMessageBox.Show("Supprimer la tâche '" & nomBatch & "' ?", "Supprimer la tâche", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    removeTache(nomBatch)
                    chargerGrille()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub GridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        ' RowClickEventArgs is cast to MouseEventArgs to read the button. MousePosition is in
        ' screen coordinates, which is what Show expects.
        If (CType(e, MouseEventArgs).Button = MouseButtons.Right) Then
            ' Clic droit => afficher le menu
            ContextMenuStrip1.Show(MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's Name, so the menu item names must match these Case strings.
    ''' The grid is reloaded after every branch, even after an error.
    ''' </summary>
    Private Sub ContextMenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuStrip1.ItemClicked
        Try
            Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
            Dim nomBatch As String = CStr(drv("Nom"))
            ' Defaults to True, so a row whose Active text does not parse is treated as enabled,
            ' and the toggle will disable it.
            Dim estActive As Boolean = True
            If drv IsNot Nothing AndAlso drv.DataView.Table.Columns.Contains("Active") Then
                Boolean.TryParse(drv("Active").ToString, estActive)
            End If

            Select Case e.ClickedItem.Name
                Case "tsLancer"
                    Using ts As TaskService = New TaskService()
                        Dim tsk As Task = ts.FindTask(nomBatch, True)
                        If tsk IsNot Nothing Then
                            ' Only a Ready task is started through the scheduler. A Disabled task
                            ' can be run directly after confirmation, and any other state, such as
                            ' Running, only gets an error message.
                            If tsk.State = TaskState.Ready Then
                                tsk.Run()
                            Else
                                If tsk.State = TaskState.Disabled Then
                                    If XtraMessageBox.Show("La tâche est désactivée, poursuivre son exécution ?", "Poursuivre l'exécution de la tâche", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                                        If tsk.Definition.Actions.Count > 0 Then
                                            Dim act As ExecAction = CType(tsk.Definition.Actions(0), ExecAction)
                                            Dim strFileBatch As String = act.Path
                                            ' Starts the first action's file as a local process
                                            ' outside the scheduler. It therefore runs under the
                                            ' current user, and the task's disabled state and
                                            ' account do not apply.
                                            Process.Start(act.Path)
                                        End If
                                    End If
                                Else
                                    XtraMessageBox.Show("La tâche ne peut être lancée car elle n'est pas disponible." & Chr(13) & Chr(10) & "Veuillez ouvrir le planificateur de tâches pour plus d'informations", "Erreur lors du lancement de la tâche", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If

                        End If
                    End Using

                Case "tsEditerTache"
                    Using f As New FormAjoutModificationTachesPlanifiees(nomBatch)
                        f.ShowDialog()
                    End Using
                    chargerGrille()

                Case "tsEditerBatch"
                    Using ts As TaskService = New TaskService()
                        Dim tsk As Task = ts.FindTask(nomBatch, True)
                        If tsk IsNot Nothing AndAlso tsk.Definition.Actions.Count > 0 Then
                            Dim act As ExecAction = CType(tsk.Definition.Actions(0), ExecAction)
                            ' Opens the first action's file in Notepad. The file itself is not
                            ' checked; only the task and its action are.
                            Process.Start("notepad.exe", act.Path)
                        Else
                            XtraMessageBox.Show("Fichier Batch non trouvé", "Fichier batch non trouvé", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End Using

                Case "tsActiverDesactiver"
                    ' The current Active value is passed, and activerDesactiverTache registers the
                    ' opposite state.
                    activerDesactiverTache(nomBatch, estActive)

                Case "tsSupprimer"
                    Try
                        If XtraMessageBox.Show("Supprimer la tâche '" & nomBatch & "' ?", "Supprimer la tâche", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            removeTache(nomBatch)
                        End If
                    Catch
                    End Try
            End Select
        Catch ex As Exception
            Dim z As String = ""
            XtraMessageBox.Show("Erreur lors de l'action sur la tâche : " & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        chargerGrille()
    End Sub

    ''' <summary>
    ''' Rewrites the Enabled setting of an existing task. The definition is read from the scheduler,
    ''' credentials are collected, and the definition is registered again under the same name. Any
    ''' failure, including a task not found, is reported in a message box.
    ''' </summary>
    Private Sub activerDesactiverTache(strNomTacheSelectionnee As String, blnEtatActuel As Boolean)
        Try
            Dim definition As TaskDefinition = Nothing
            Using ts As TaskService = New TaskService
                Dim tsk As Task = ts.FindTask(strNomTacheSelectionnee, True)
                definition = tsk.Definition

                ' On récupère le mot de passe windows
                Dim f As New FormLoginMotDePasseWindows()
                Dim info As FormAjoutModificationTachesPlanifiees.LoginMdpWindows = New FormAjoutModificationTachesPlanifiees.LoginMdpWindows()
                Dim blnPasDeMotDePasse As Boolean = False
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    info = TryCast(f.Tag, FormAjoutModificationTachesPlanifiees.LoginMdpWindows)
                End If
                ' In Visual Basic, comparing a String to Nothing with = is also true for an empty
                ' string, so a blank or missing login counts as no credentials.
                If info Is Nothing OrElse info.Login = Nothing OrElse info.Login = String.Empty Then
                    blnPasDeMotDePasse = True
                End If

                ' Without credentials, the user may still continue after a warning. Answering No
                ' leaves the task unchanged.
                If blnPasDeMotDePasse Then
                    If XtraMessageBox.Show("En ne renseignant pas d'identifiant Windows, la modification risque de ne pas fonctionner, poursuivre la mise à jour de la tâche ?", "Continuer sans identifiants Windows ?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' The definition read above is re-registered over the existing task under the same
                ' name with the toggled Enabled flag.

                ' On active ou désactive la tâche
                If blnEtatActuel Then
                    ' blnEtatActuel is the state shown in the grid, so True disables the task and
                    ' False enables it.
                    definition.Settings.Enabled = False
                Else
                    definition.Settings.Enabled = True
                End If

                ' With no login object or a null login, the task is registered for the current
                ' Windows identity with S4U logon, which stores no password. An empty but non-null
                ' login goes to the Password branch below.
                If info Is Nothing OrElse info.Login Is Nothing Then
                    ts.RootFolder.RegisterTaskDefinition(strNomTacheSelectionnee, definition, TaskCreation.CreateOrUpdate, System.Security.Principal.WindowsIdentity.GetCurrent.Name, Nothing, TaskLogonType.S4U)
                Else
                    If info.Mdp Is Nothing Then
                        info.Mdp = String.Empty
                    End If

                    ' A null password is replaced by an empty string before registering with
                    ' Password logon.
                    ts.RootFolder.RegisterTaskDefinition(strNomTacheSelectionnee, definition, TaskCreation.CreateOrUpdate, info.Login, info.Mdp, TaskLogonType.Password)
                End If

                XtraMessageBox.Show("Modification correctement prise en compte", "Modification prise en compte", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Catch ex As Exception
            XtraMessageBox.Show("Impossible de modifier l'état de la tâche : " & ex.Message & Chr(13) & Chr(10) & ex.StackTrace, "Impossible de modifier l'état de la tâche", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Relabels the menu item at position 5 to the action the toggle will perform. It reads the
    ''' same Active value that ItemClicked later passes to activerDesactiverTache.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim drv As DataRowView = CType(GridView1.GetFocusedRow(), DataRowView)
        Dim nomBatch As String = CStr(drv("Nom"))
        Dim estActive As Boolean = True
        If drv IsNot Nothing AndAlso drv.DataView.Table.Columns.Contains("Active") Then
            Boolean.TryParse(drv("Active").ToString, estActive)
        End If


        If estActive Then
            ContextMenuStrip1.Items(5).Text = "Désactiver"
            ContextMenuStrip1.Items(5).Image = My.Resources.disable_16px
        Else
            ContextMenuStrip1.Items(5).Text = "Activer"
            ContextMenuStrip1.Items(5).Image = My.Resources.enable_16px
        End If
    End Sub

    ''' <summary>
    ''' Returns "OK" or an error message. Because _batch is ByRef and replaced by a new instance,
    ''' the caller's object ends up holding the parsed values. Parsing is line by line on lowercased
    ''' text, and the first matching branch wins for each segment.
    ''' </summary>
    Private Function analyseFichierBatch(ByRef _batch As FichierBatch, ByVal strCheminBatch As String) As String
        Try
            _batch = New FichierBatch()
            _batch.ParametresGeneraux.strCheminFichierBatch = strCheminBatch

            ' Access is checked through General.isLectureFichierAuthorisee before opening, and a
            ' refusal is returned as text, not thrown.
            If Not General.isLectureFichierAuthorisee(strCheminBatch) Then
                Return "Lecture fichier Batch impossible, accès non autorisé"
            End If

            Using lecteur As System.IO.StreamReader = New IO.StreamReader(strCheminBatch)
                ' Segments are split on "/" by default, or on "=" once the first line is "@echo
                ' off".
                Dim strSeparateur As String = "/"

                Dim intNumLigne As Integer = -1
                Dim blnTypeIsConversionFichier As Boolean = False
                Dim blnTypeIsImportExport As Boolean = False
                ' EndOfStream is checked before each read, so an empty file reads no line and
                ' the function returns "OK".
                Do While Not lecteur.EndOfStream
                    ' Lowercasing every line lets all the keyword tests below use lowercase
                    ' literals. It is also why the type_export value can be parsed against the
                    ' lowercase EnumTypeExport names.
                    Dim strLigne As String = lecteur.ReadLine().ToLower()
                    ' Any line naming turbo_sauvegarde.exe ends the parse at once, whatever was
                    ' read before it.
                    If (strLigne.Contains("turbo_sauvegarde.exe")) Then
                        ' On est dans la tâche de sauvegarde SEv2 par PC
                        _batch.typeBatch = FichierBatch.EnumTypeBatch.SauvegardeSEv2
                        ' The last space-separated token, with quotes removed, is taken as the
                        ' profile. Example: a line ending with "sauv1" in quotes sets strProfil to
                        ' sauv1.
                        Dim split() As String = strLigne.Split(" ")
                        If split IsNot Nothing Then
                            If Not TurboDLL.General.IsEmpty(split(split.Length - 1), True) Then
                                _batch.ParametresGeneraux.strProfil = split(split.Length - 1).Replace("""", "")
                            End If
                        End If
                        Return "OK"
                    End If

                    ' The counter is increased only after the backup test, so the first line read
                    ' has index 0.
                    intNumLigne += 1

                    ' "@echo off" is matched only on the first line. It also stops segment 0 of
                    ' later lines from being taken as the executable path.
                    If intNumLigne = 0 AndAlso strLigne = "@echo off" Then
                        ' Si la première ligne =@echo off, alors le batch est une conversion de fichier ou un import/export
                        _batch.typeBatch = FichierBatch.EnumTypeBatch.Conversion
                        strSeparateur = "="
                        blnTypeIsConversionFichier = True
                    End If

                    ' Example with "/": a line with the exe path in quotes, then /profil="abc" and
                    ' /sce+foo, splits into three segments. Segment 0 becomes strCheminExecutable,
                    ' "profil=abc" sets strProfil to abc, and "sce+foo" sets ScenarioOperation and
                    ' adds foo to lstScenarios.
                    Dim splitlines() As String = strLigne.Split(strSeparateur)
                    With _batch
                        For i As Integer = 0 To splitlines.Length - 1
                            Dim ligne As String = splitlines(i).Replace("""", "").Trim()
                            If i = 0 AndAlso Not blnTypeIsConversionFichier Then
                                .ParametresGeneraux.strCheminExecutable = ligne
                                ' SynchroFichiersValides is set only while the type is still None,
                                ' so an earlier type is never overwritten by this test.
                                If (ligne.ToLower.Contains("tsslinker.exe") AndAlso .typeBatch = FichierBatch.EnumTypeBatch.None) Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.SynchroFichiersValides
                                End If
                            Else
                                ' A "for %%f" segment leaves the Do loop, so lines after the loop
                                ' header are never read and the function returns "OK".
                                If ligne.StartsWith("for %%f") Then
                                    ' Boucle pour effectuer une liste de conversions ou d'import/export : fin de l'analyse
                                    Exit Do
                                Else
                                    ' These exact-equality tests come before the
                                    ' Contains("filefrom") family. In an "=" split, segment 0 is
                                    ' the "set chemin_…" name and segment 1 is the quoted folder,
                                    ' read here via splitlines(1).
                                    If ligne = "set chemin_filefrom" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        If splitlines.Length > 1 Then
                                            Dim str As String = splitlines(1).Replace("""", "")
                                            ' The folder is passed through
                                            ' TurboDLL.General.CutString with length minus one,
                                            ' then uppercased.
                                            .ParametresConversion.strDossierFrom = TurboDLL.General.CutString(str, 0, str.Length - 1).ToUpper
                                        End If
                                    ElseIf ligne = "set chemin_fileto" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        If splitlines.Length > 1 Then
                                            Dim str As String = splitlines(1).Replace("""", "")
                                            .ParametresConversion.strDossierTo = TurboDLL.General.CutString(str, 0, str.Length - 1).ToUpper
                                        End If
                                    ElseIf ligne = "set chemin_fileerr" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        If splitlines.Length > 1 Then
                                            Dim str As String = splitlines(1).Replace("""", "")
                                            .ParametresConversion.strDossierErr = TurboDLL.General.CutString(str, 0, str.Length - 1).ToUpper
                                        End If
                                    ElseIf ligne = "set chemin_filebak" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        If splitlines.Length > 1 Then
                                            Dim str As String = splitlines(1).Replace("""", "")
                                            .ParametresConversion.strDossierBak = TurboDLL.General.CutString(str, 0, str.Length - 1).ToUpper
                                        End If
                                    ElseIf ligne = "set filter" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        If splitlines.Length > 1 Then
                                            .ParametresConversion.strFilterFichiers = splitlines(1).Replace("""", "")
                                        End If
                                    ElseIf ligne.Contains("profil+") Then
                                        ' Split("+")(1) keeps only the text between the first and
                                        ' second "+", so a value containing "+" is cut there. The
                                        ' same applies to the other "+" and "=" splits below.
                                        .ParametresGeneraux.strProfil = ligne.Split("+")(1).Replace("""", "")
                                    ElseIf ligne.Contains("profil=") Then
                                        .ParametresGeneraux.strProfil = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("sce+") Then
                                        ' Import/export de scénario
                                        .typeBatch = FichierBatch.EnumTypeBatch.ScenarioOperation
                                        .lstScenarios.Add(ligne.Split("+")(1).Replace("""", ""))
                                    ElseIf ligne.Contains("ope+") Then
                                        ' Import/export d'operations
                                        .typeBatch = FichierBatch.EnumTypeBatch.ScenarioOperation
                                        .lstOperations.Add(ligne.Split("+")(1).Replace("""", ""))
                                    ElseIf ligne.Contains("auto+") Then
                                        ' Lancement automatique du scenario ou operation
                                        .ParametresScenarioOperation.isAuto = True
                                    ElseIf ligne.Contains("autoclose+") Then
                                        ' Force la fermeture d'un scénario d'opération une fois que lexécution d'une opération ou d'un scénario est finie
                                        .ParametresScenarioOperation.isAutoClose = True

                                    ElseIf ligne.Contains("filefrom") Then
                                        ' Conversion de fichier
                                        .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                        ' Only the filefrom test sets the Conversion type; fileto,
                                        ' fileerr and filebak just store their values.
                                        .ParametresConversion.strFileFrom = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("fileto") Then
                                        .ParametresConversion.strFileTo = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("fileerr") Then
                                        .ParametresConversion.strFileErr = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("filebak") Then
                                        .ParametresConversion.strFileBak = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("conversiondossier.vbs") Then
                                        'Conversion ed dossier
                                        .ParametresConversion.strDossierFrom = ligne.Split(" ")(1).Replace("""", "")
                                    ElseIf ligne = "import" Then
                                        ' Import export de base de données
                                        .typeBatch = FichierBatch.EnumTypeBatch.ImportExport
                                        ' Import and export each set their own flag, so a batch
                                        ' could carry both. getTypeBatch gives precedence to
                                        ' export.
                                        .ParametresImportExport.isImport = True
                                    ElseIf ligne = "export" Then
                                        .typeBatch = FichierBatch.EnumTypeBatch.ImportExport
                                        .ParametresImportExport.isExport = True
                                    ElseIf ligne.Contains("type_export") Then
                                        Try
                                            ' Enum.Parse here is case-sensitive and matches the
                                            ' lowercase member names. Unknown text or a missing
                                            ' "=" is swallowed, which leaves typeExport at none.
                                            .ParametresImportExport.typeExport = CType(System.Enum.Parse(GetType(EnumTypeExport), ligne.Split("=")(1).Replace("""", "")), EnumTypeExport)
                                        Catch
                                        End Try
                                    ElseIf ligne = "inclure_histo" Then
                                        .ParametresImportExport.isInclureHisto = True
                                    ElseIf ligne.Contains("file=") Then
                                        ' Tested after "fileto", "fileerr" and "filebak", so
                                        ' "file=" only catches segments that none of those
                                        ' matched.
                                        .ParametresImportExport.strFile = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne = "inserer_remises" Then
                                        .ParametresImportExport.isInsererRemises = True
                                    ElseIf ligne.Contains("rapport=") Then
                                        .ParametresImportExport.strCheminRapportImportationExportation = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne.Contains("societe=") Then
                                        .ParametresImportExport.strSociete = ligne.Split("=")(1).Replace("""", "")
                                    ElseIf ligne = "afficher_rapport" Then
                                        .ParametresImportExport.isAfficherRapport = True

                                    End If
                                End If
                            End If
                        Next
                    End With

                Loop

            End Using
            Return "OK"
        Catch ex As Exception
            ' The stack trace is included in the text, and chargerGrille puts it in the grid's
            ' Type cell.
            Return "Erreur lors de l'analyse du fichier batch : " & ex.Message & Chr(13) & Chr(10) & ex.StackTrace
        End Try
    End Function

    ''' <summary>
    ''' Holds the result of one analyseFichierBatch call: the batch type, the scenario and operation
    ''' names found, and one parameter object per batch family. Each is created up front, so none is
    ''' null.
    ''' </summary>
    Public Class FichierBatch
        Public typeBatch As EnumTypeBatch = FichierBatch.EnumTypeBatch.None
        Public lstScenarios As New List(Of String)
        Public lstOperations As New List(Of String)

        Public ParametresGeneraux As New CLSParametresGeneraux
        Public ParametresConversion As New CLSParametresConversion
        Public ParametresImportExport As New CLSParametresImportExport
        Public ParametresScenarioOperation As New CLSParametresScenarioOperation

        Public Enum EnumTypeBatch
            None
            ImportExport
            Conversion
            ScenarioOperation
            SynchroFichiersValides
            SauvegardeSEv2
        End Enum

        ''' <summary>
        ''' Maps typeBatch and the parsed values to the French label shown in the grid. Every case
        ''' without enough data falls back to "Inconnu".
        ''' </summary>
        Public ReadOnly Property getTypeBatch() As String
            Get
                If Me Is Nothing Then
                    Return "Inconnu"
                Else
                    Select Case typeBatch
                        Case EnumTypeBatch.Conversion
                            ' A file source wins over a folder source. Both fields default to
                            ' String.Empty, so only a parsed value counts.
                            If ParametresConversion.strFileFrom IsNot Nothing AndAlso ParametresConversion.strFileFrom <> String.Empty Then
                                Return "Conversion de fichier"
                            ElseIf ParametresConversion.strDossierFrom IsNot Nothing AndAlso ParametresConversion.strDossierFrom <> String.Empty Then
                                Return "Conversion de dossier"
                            Else
                                Return "Inconnu"
                            End If

                        Case EnumTypeBatch.ImportExport
                            ' Export is tested first. An ImportExport batch without an "export"
                            ' segment is labelled Importation, even if it had no "import" segment
                            ' either.
                            If ParametresImportExport.isExport Then
                                Return "Exportation"
                            Else
                                Return "Importation"
                            End If

                        Case EnumTypeBatch.None
                            Return "Inconnu"

                        Case EnumTypeBatch.ScenarioOperation
                            ' Operations take precedence when both lists are filled.
                            If lstOperations.Count > 0 Then
                                Return "Opérations"
                            ElseIf lstScenarios.Count > 0 Then
                                Return "Scénarios"
                            Else
                                Return "Inconnu"
                            End If

                        Case EnumTypeBatch.SauvegardeSEv2
                            Return "Sauvegarde SEv2"

                        Case EnumTypeBatch.SynchroFichiersValides
                            Return "Synchronisation des fichiers validés"

                        Case Else
                            Return "Inconnu"
                    End Select
                End If
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Fields start as String.Empty rather than Nothing, so readers can compare them with empty
    ''' strings without null checks.
    ''' </summary>
    Public Class CLSParametresGeneraux
        Public strNomTache As String = String.Empty
        Public strCheminFichierBatch As String = String.Empty
        Public strCheminExecutable As String = String.Empty
        Public strProfil As String = String.Empty
    End Class
    Public Class CLSParametresScenarioOperation
        Public isAuto As Boolean = False
        Public isAutoClose As Boolean = False
        Public isService As Boolean = False
        Public isIntegrationAuto As Boolean = False
    End Class

    Public Class CLSParametresConversion
        Public isFolder As Boolean = False
        Public strFolderConversion As String = String.Empty

        Public strFileFrom As String = String.Empty
        Public strFileTo As String = String.Empty
        Public strFileErr As String = String.Empty
        Public strFileBak As String = String.Empty

        Public strDossierFrom As String = String.Empty
        Public strDossierTo As String = String.Empty
        Public strDossierErr As String = String.Empty
        Public strDossierBak As String = String.Empty
        ''' <summary>
        ''' Default filter used when the batch has no "set filter" line.
        ''' </summary>
        Public strFilterFichiers As String = "*.*"
    End Class

    Public Class CLSParametresImportExport
        Public isAfficherRapport As Boolean = False
        Public isImport As Boolean = False
        Public isExport As Boolean = False
        Public isInclureHisto As Boolean = False
        Public isInsererRemises As Boolean = False
        Public strSociete As String = String.Empty
        Public typeExport As EnumTypeExport = EnumTypeExport.none
        Public strFile As String = String.Empty
        Public strCheminRapportImportationExportation As String = String.Empty
    End Class

    ''' <summary>
    ''' Parsed from the lowercased batch text with Enum.Parse, so member names must stay lowercase
    ''' to be recognised. none (-1) means no or unrecognised type.
    ''' </summary>
    Public Enum EnumTypeExport
        none = -1
        portefeuille = 0
        clients = 1
        vir = 2
        benef = 3
        virsct = 4
        benefsct = 5
        virint = 6
        benefint = 7
        avp = 8
        dest = 9
        sdd_b2c = 10
        dest_sdd_b2c = 11
        sdd_b2b = 12
        dest_sdd_b2b = 13
    End Enum

    ''' <summary>
    ''' An empty grid shows the empty label and disables the grid and the edit and delete buttons.
    ''' This event fires on every reload, so the state follows the row count.
    ''' </summary>
    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        lblAucunElement.Visible = GridView1.RowCount = 0
        GridControl1.Enabled = GridView1.RowCount <> 0
        sbModifier.Enabled = GridView1.RowCount <> 0
        sbDelete.Enabled = GridView1.RowCount <> 0
    End Sub


    ''' <summary>
    ''' After confirmation through Alerte1, it rewrites network drive letters into their UNC paths
    ''' in three independent steps: the local Config.XML, the profiles of the shared configuration,
    ''' and database path columns. Each step adds status text to lstUpdates, and everything is shown
    ''' in one message at the end.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Alerte1.AlerteAfficherMessage(696708, "", "", "") = MsgBoxResult.Yes Then

            ' Récupération des lecteurs réseau connectés en UNC
            Dim lettres As Dictionary(Of String, String) = clsNetwork.getLettresEtCheminsReseau()
            ' Without any drive-to-UNC mapping there is nothing to rewrite, so the other steps are
            ' skipped.
            If lettres Is Nothing OrElse lettres.Count = 0 Then
                Alerte1.AlerteAfficherMessage(1153, "", "", "")
                Exit Sub
            End If

            Dim lstUpdates As New List(Of String)
            Dim intNbUpdate As Integer

            ' Mise à jour config XML local si le shared folder contient une lettre de lecteur réseau
            Dim strCheminPartageCourant As String = TurboDLL.GestionFichierXML.ConfigXMLSe.FichierConfig
            Dim strCheminRacineConfigPareil As String = System.IO.Path.Combine(Application.StartupPath, "Config.XML")
            ' Compared without regard to case. When the loaded configuration already is the
            ' startup folder's Config.XML, the local step is skipped.
            If Not strCheminPartageCourant.Equals(strCheminRacineConfigPareil, StringComparison.InvariantCultureIgnoreCase) Then
                Try
                    Dim configLocal As New TurboDLL.GestionFichierXML.CONFIG_SE()
                    configLocal.FichierConfig = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Config.XML")

                    If configLocal.Deserialize(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "Config.XML"), False) Then
                        ' PARTAGE_CONFIG is stored encrypted, so it is compared with the encrypted
                        ' form of "oui" produced by TurboDLL.General.Crypter.
                        If configLocal.PARTAGE_CONFIG = TurboDLL.General.Crypter("oui") Then
                            Dim strCheminPartageLocal As String = configLocal.CONFIG_PATH
                            For Each cleLecteur As String In lettres.Keys
                                If strCheminPartageLocal.ToUpperInvariant.StartsWith(cleLecteur.ToUpperInvariant) Then
                                    ' The whole path is uppercased before replacing, so the saved
                                    ' CONFIG_PATH ends up uppercase except for the inserted UNC
                                    ' text. Replace changes every occurrence of the key, not only
                                    ' the prefix.
                                    Dim strUNCConstruit As String = strCheminPartageLocal.ToUpperInvariant.Replace(cleLecteur.ToUpperInvariant, lettres(cleLecteur))
                                    configLocal.CONFIG_PATH = strUNCConstruit
                                    configLocal.Serialize()
                                    lstUpdates.Add("Mise à jour du config XML local correctement effectuée")
                                End If
                            Next
                        End If
                    End If
                Catch ex As Exception
                    Dim y As String = ""
                    lstUpdates.Add("Erreur lors de la mise à jour du config XML local : " & ex.Message)
                End Try
            End If

            ' Reached both when the local step was skipped and when no drive letter matched, so
            ' the status list always has a line for this step.
            If lstUpdates.Count = 0 Then
                lstUpdates.Add("Mise à jour du chemin de partage du config XML local non nécessaire")
            End If

            ' Mise à jour config XML partagé
            Try
                Dim blnMiseAJour As Boolean = False
                ' Profiles are edited in place. The shared configuration is serialized once, after
                ' the loop, and only if at least one path changed.
                For Each profil As TurboDLL.GestionFichierXML.PROFILS In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection
                    Dim pairCheminReseau As KeyValuePair(Of String, String)

                    ' Reset per profile, but only read when getLettreEtCheminReseau returns True
                    ' and has just filled it. A value left by an earlier match is never used.
                    pairCheminReseau = New KeyValuePair(Of String, String)

                    ' Mise à jour chemin AFB
                    If getLettreEtCheminReseau(profil.CHEMINAFB, lettres, pairCheminReseau) Then
                        ' Example: with a key "Z:" mapped to a share, a path "z:\data" becomes the
                        ' share path in uppercase followed by "\DATA".
                        profil.CHEMINAFB = profil.CHEMINAFB.ToUpperInvariant().Replace(pairCheminReseau.Key.ToUpperInvariant(), pairCheminReseau.Value.ToUpperInvariant())
                        blnMiseAJour = True
                    End If

                    ' Mise à jour cehmin données
                    If getLettreEtCheminReseau(profil.CHEMINDONNEES, lettres, pairCheminReseau) Then
                        profil.CHEMINDONNEES = profil.CHEMINDONNEES.ToUpperInvariant().Replace(pairCheminReseau.Key.ToUpper, pairCheminReseau.Value.ToUpperInvariant())
                        blnMiseAJour = True
                    End If

                    ' Mise à jour chemin remises
                    If getLettreEtCheminReseau(profil.CHEMINREMISES, lettres, pairCheminReseau) Then
                        profil.CHEMINREMISES = profil.CHEMINREMISES.ToUpperInvariant().Replace(pairCheminReseau.Key.ToUpper, pairCheminReseau.Value.ToUpperInvariant())
                        blnMiseAJour = True
                    End If
                Next

                If blnMiseAJour Then
                    TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)
                    lstUpdates.Add("Mise à jour du Config XML partagé correctement effectuée")
                Else
                    lstUpdates.Add("Mise à jour des chemins de données, remises et AFB du config XML non nécessaires")
                End If
            Catch ex As Exception
                Dim y As String = ""
                lstUpdates.Add("Erreur lors de la mise à jour du Config XML partagé : " & ex.Message)
            End Try

            ' Mise à jour des chemins d'opérations et des chemins EBICS stockés en BDD
            Dim listeRequetesASSEXL As New List(Of String)
            ' Each drive letter yields four UPDATE statements: one on OPERATION.NOM_FICHIER and
            ' three on the SERV_EBICS_PROFIL certificate columns.
            For Each cleLecteur As String In lettres.Keys
                ' Opération
                listeRequetesASSEXL.Add(creerStringSQLReplace("OPERATION", "NOM_FICHIER", cleLecteur, lettres(cleLecteur)))
                listeRequetesASSEXL.Add(creerStringSQLReplace("SERV_EBICS_PROFIL", "CERT_AUTH_CONFIG", cleLecteur, lettres(cleLecteur)))
                listeRequetesASSEXL.Add(creerStringSQLReplace("SERV_EBICS_PROFIL", "CERT_ENCR_CONFIG", cleLecteur, lettres(cleLecteur)))
                listeRequetesASSEXL.Add(creerStringSQLReplace("SERV_EBICS_PROFIL", "CERT_SIGN_CONFIG", cleLecteur, lettres(cleLecteur)))
            Next

            ' All statements run as one transaction. The result is read as 0 for no row changed,
            ' -1 for failure, and otherwise the number of rows updated.
            intNbUpdate = TurboDLL.BaseDeDonnees.ExecuterTransaction(listeRequetesASSEXL.ToArray, ListeModule.ModuleTransmission.BDD)
            If intNbUpdate = 0 Then
                lstUpdates.Add("Aucune opération paramétrée avec une lettre réseau")
            ElseIf intNbUpdate = -1 Then
                lstUpdates.Add("Erreur lors de la mise à jour des opérations, consulter le fichier SEv2Erreur.log pour plus d'informations")
            Else
                lstUpdates.Add(intNbUpdate & " mise" & TurboDLL.General.Pluriel(intNbUpdate, False) & " à jour correctement effectuée" & TurboDLL.General.Pluriel(intNbUpdate, False) & " à jour sur les chemins d'opérations et les chemins EBICS")
            End If

            XtraMessageBox.Show("Mise à jour effectuée : " & vbCrLf & String.Join(vbCrLf, lstUpdates.ToArray), "Mise à jour effectuée", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Function creerStringSQLReplace(ByVal strNomTable As String, ByVal strNomChamp As String, ByVal strOldValue As String, ByVal strNewValue As String) As String
        ' Replaces only the first occurrence of the old value in each row, and the WHERE clause
        ' limits the update to rows that contain it. Example: old "Z:", new "\\srv\s" and field
        ' "Z:\in\a.txt" give MID(f,1,0), which is empty, plus "\\srv\s" plus MID(f,3,LEN-2), which
        ' is "\in\a.txt".
        Dim pattern As String = "UPDATE {0} SET {1} = MID({1}, 1, INSTR({1}, '{2}') - 1) + '{3}' + MID({1}, INSTR({1}, '{2}') + LEN('{2}'), LEN({1}) - INSTR({1}, '{2}') - LEN('{2}') + 1) WHERE INSTR({1}, '{2}') > 0;"
        ' Single quotes are doubled so that the values stay inside their SQL string literals.
        ' Nothing is done to the table and field names, which are inserted as given.
        strOldValue = If(strOldValue, String.Empty).Replace("'", "''")
        strNewValue = If(strNewValue, String.Empty).Replace("'", "''")
        Return String.Format(pattern, strNomTable, strNomChamp, strOldValue, strNewValue)
    End Function

    ''' <summary>
    ''' Returns the first dictionary entry whose key starts strChemin, ignoring case, and passes it
    ''' back through paire. If several keys match, the dictionary's enumeration order decides.
    ''' Without a match it returns False and paire is left unchanged.
    ''' </summary>
    Private Function getLettreEtCheminReseau(ByVal strChemin As String, ByVal dic As Dictionary(Of String, String), ByRef paire As KeyValuePair(Of String, String)) As Boolean
        For Each entree As KeyValuePair(Of String, String) In dic
            If strChemin.ToUpperInvariant.StartsWith(entree.Key.ToUpperInvariant()) Then
                paire = entree
                Return True
            End If
        Next
        Return False
    End Function


End Class
