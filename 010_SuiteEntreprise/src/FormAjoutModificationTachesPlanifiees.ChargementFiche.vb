' Fills the add/edit scheduled-task form from the Windows Task Scheduler and from the batch
' settings held in _batch, and saves it on demand. The constructor looks up the existing task by
' name and runs the batch analysis. The Load handler opens the two database connections, records
' the names of existing tasks that carry the gstrNomDebutTachePlanifiee prefix, and then calls
' each fill method in a fixed order. Each fill method branches on _batch: when it is Nothing,
' defaults for a new task are shown; otherwise the pane mirrors the stored batch parameters. The
' flags _blnChargementForm and blnActiverEvenement mark loading done by code, and the Save button
' closes the form with OK only when enregistrerForm succeeds.
Imports Microsoft.Win32.TaskScheduler
Imports System.Data.OleDb
Imports System.IO
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations"

#End Region

#Region "Chargement de la fiche"
    ''' <summary>
    ''' Edit-mode constructor: it takes the full task name and clears blnNew, so remplirNomTache
    ''' keeps the existing batch path instead of generating a new file name.
    ''' </summary>
    Sub New(ByVal strNomTachePP As String)

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez le code d'initialisation après l'appel InitializeComponent().
        Me.Text = Traduire("Modification d'une tâche planifiée")
        Me.blnNew = False

        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise

        Try
            Using ts As New TaskService
                ' The second argument asks the task library to search every folder, not only the
                ' root; when no task matches, _tache stays Nothing and the trigger pane falls back
                ' to its new-task defaults.
                _tache = ts.FindTask(strNomTachePP, True)
                Dim strResultatAnalyseFichierBatch As String

                ' Only the exact string "OK" counts as success; any other return value is shown to
                ' the user as the error detail, together with the task name.
                strResultatAnalyseFichierBatch = analyseFichierBatch("")
                If strResultatAnalyseFichierBatch <> "OK" Then
                    XtraMessageBox.Show(Traduire("Erreur lors de l'analyse du fichier Batch associée à la tache planifiée") & " " & strNomTachePP & " : " & strResultatAnalyseFichierBatch)
                    ' The dialog result is set to OK even though analysis failed, so the caller
                    ' receives OK for this case as well.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End Using

        Catch ex As Exception
            ' An exception from the lookup or the analysis is caught here with no message, so the
            ' constructor still completes and Load runs with whatever _tache holds.
            Dim strIgnore As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Marking the event handled stops the default help handling from running.
    ''' </summary>
    Private Sub FormAPropos_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
    End Sub

    Private Sub FormAjoutModificationTachesPlanifiees_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub FormAPropos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lstTaches As List(Of Task) = Nothing
        ' Stays True for the whole load; remplirPaveOperation reads it to allow its one-time
        ' direction swap and may clear it early. It is reset below even when a fill method throws.
        Me._blnChargementForm = True

        ' These connections are stored in the shared globals that the scenario, operation and
        ' company queries below pass to RecupererDonneesBase.
        gConnexionETEW = BaseDeDonnees.RecupererObjConnBases(ModuleTransmission.BDD, True, -1)
        gConnexionSOCW = BaseDeDonnees.RecupererObjConnBases(ModuleSociete.BDD, True, -1)

        Try
            Using ts As New TaskService
                ' Holds the highest Task Scheduler version the machine supports.
                Me._versionTaskScheduler = ts.HighestSupportedVersion
                ' Only names starting with the configured prefix are kept; remplirNomTache checks
                ' them to propose a name that no existing task uses.
                lstTaches = ListerLesTaches(ts.RootFolder)
                For Each tache In lstTaches
                    If tache.Name.StartsWith(gstrNomDebutTachePlanifiee) Then
                        _lstTachesExistantes.Add(tache.Name)
                    End If
                Next
            End Using

            ' The order matters: remplirPanneauGeneral sets cboAction first, because
            ' remplirNomTache inside it reads cboAction.SelectedIndex, and remplirPaveOperation
            ' must run while _blnChargementForm is still True.
            remplirPanneauGeneral()
            remplirPaveScenario()
            remplirPaveOperation()
            remplirPaveConversion()
            remplirPaveImportExport()
            remplirPaveSauvegarde()
            remplirPaveDeclenchement()

        Catch ex As Exception
            ' The message shows the exception text and stack trace; fill steps after the failing
            ' one are skipped, but the form stays open.
            XtraMessageBox.Show("Erreur pendant le chargement, détails : " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, "Gestion des tâches planifiées")
        End Try
        Me._blnChargementForm = False
    End Sub

    Private Sub remplirPaveSauvegarde()
        ' An empty or missing CheminSauvegardeAuto key leaves the folder box at its existing
        ' value.
        Dim strChemin As String = General.GBPEuroIni.LireINI("GENERAL", "CheminSauvegardeAuto", "")
        If TurboDLL.General.IsEmpty(strChemin, True) = False Then
            Me.beSauvegardeDossier.Text = strChemin
        End If

    End Sub

    Private Sub remplirPaveConversion()
        ' Both the folder browser and the source folder start at gstrCheminRemises; in folder mode
        ' the stored source folder below replaces this default.
        Me.FolderBrowserDialog1.SelectedPath = TurboDLL.General.gstrCheminRemises
        Me.beConversionDossierFrom.EditValue = TurboDLL.General.gstrCheminRemises

        If Me._batch IsNot Nothing Then
            If _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.Conversion Then
                ' A non-empty source file name selects single-file mode, with all four names
                ' upper-cased. Otherwise folder mode is used and the four folder paths are copied
                ' as stored.
                If _batch.ParametresConversion.strFileFrom <> String.Empty Then
                    Me.chkConversionFichier.Checked = True
                    Me.sbConversionFileFrom.Text = _batch.ParametresConversion.strFileFrom.ToUpper
                    Me.sbConversionFileTo.Text = _batch.ParametresConversion.strFileTo.ToUpper
                    Me.sbConversionFileBak.Text = _batch.ParametresConversion.strFileBak.ToUpper
                    Me.sbConversionFileErr.Text = _batch.ParametresConversion.strFileErr.ToUpper
                Else
                    Me.chkConversionFichier.Checked = False
                    Me.beConversionDossierFrom.Text = _batch.ParametresConversion.strDossierFrom
                    Me.beConversionDossierTo.Text = _batch.ParametresConversion.strDossierTo
                    Me.beConversionDossierBak.Text = _batch.ParametresConversion.strDossierBak
                    Me.beConversionDossierErr.Text = _batch.ParametresConversion.strDossierErr
                End If
            End If
        End If
    End Sub

    Private Sub remplirPanneauGeneral()
        remplirCboProfil()

        ' Events are disabled while cboAction and the task name are set by code, and re-enabled at
        ' the end of this method.
        Me.blnActiverEvenement = False
        If Me._batch IsNot Nothing Then
            Select Case Me._batch.typeBatch
                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.Conversion
                    Me.cboAction.SelectedItem = strConstIntitulePanneauConversion

                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport
                    Me.cboAction.SelectedItem = strConstIntitulePanneauImport

                ' A ScenarioOperation batch opens the Scenario panel when it lists at least one
                ' scenario, and the Operation panel otherwise.
                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation
                    If _batch.lstScenarios.Count > 0 Then
                        Me.cboAction.SelectedItem = strConstIntitulePanneauScenario
                    Else
                        Me.cboAction.SelectedItem = strConstIntitulePanneauOperation
                    End If

                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.SauvegardeSEv2
                    Me.cboAction.SelectedItem = strConstIntitulePanneauSauvegardeSEv2

                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.SynchroFichiersValides
                    ' A typeBatch value not listed here leaves cboAction unchanged.
                    Me.cboAction.SelectedItem = strConstIntituleSynchroniserFichiersValides
            End Select
        Else
            ' A new task (no batch) opens on the Scenario panel by default.
            Me.cboAction.SelectedItem = strConstIntitulePanneauScenario
        End If

        remplirNomTache()
        Me.blnActiverEvenement = True
    End Sub

    Private Sub remplirNomTache()
        Dim intIncrement As Integer = 0
        Dim strNomTache As String = String.Empty
        Dim strIntituleTache As String = String.Empty
        Dim intIncrementFichierExistant As Integer

        If Me._batch IsNot Nothing Then
            strIntituleTache = Me._batch.ParametresGeneraux.strNomTache
        End If

        intIncrement = 0
        ' The label depends only on the selected action, so the value read from the batch above is
        ' always replaced here.
        Select Case Me.cboAction.SelectedIndex
            Case Me.intConstIndexPanneauConversion
                strIntituleTache = "Conversion"
            Case Me.intConstIndexPanneauImport
                strIntituleTache = "Import"
            Case Me.intConstIndexPanneauOperation
                strIntituleTache = "Operation"
            Case Me.intConstIndexPanneauScenario
                strIntituleTache = "Scenario"
            Case Me.intConstIndexSauvegardeSEv2
                strIntituleTache = "Sauvegarde_SEv2"
            Case Me.intConstIndexSynchroFichiersValides
                strIntituleTache = "Synchro_Fichiers_Valides"
            Case Else
                strIntituleTache = "Nouvelle Tache"
        End Select

        ' Finds the smallest counter from 1 upward whose prefixed name is not already taken.
        ' Example: with "<prefix> Import 001" and "<prefix> Import 002" existing, the loop ends at
        ' 3 and proposes "Import 003". The name itself is stored without the prefix.
        Do
            intIncrement += 1
            strNomTache = strIntituleTache & " " & intIncrement.ToString.PadLeft(3, "0")
        Loop Until _lstTachesExistantes.Contains(gstrNomDebutTachePlanifiee & " " & strIntituleTache & " " & intIncrement.ToString.PadLeft(3, "0")) = False

        ' When editing a task, the generated name is replaced by the task's own name with the
        ' prefix cut off and trimmed; if nothing is left, the full task name is used.
        If Me._tache IsNot Nothing Then
            If me._tache.Name <> String.Empty Then
                strNomTache = CutString(_tache.Name, gstrNomDebutTachePlanifiee.Length + 1, _tache.Name.Length - 1).Trim
                If strNomTache = String.Empty Then
                    strNomTache = _tache.Name
                End If
            End If
        End If

        Me.txtIntituleTache.Text = strNomTache

        ' Choix du nom du fichier Batch
        If blnNew = True Then
            intIncrementFichierExistant = 1
            Do
                blnActiverEvenement = False
                ' Substring drops the last four characters (the space and the three-digit
                ' counter), then a separate file counter is added. Example: "Import 003" gives
                ' <prefix>_Import001.BAT in gstrCheminDonnees, then 002 and so on until a file
                ' name is not found on disk.
                me.beCheminBatch.Text = Path.Combine(BaseDeDonnees.gstrCheminDonnees, gstrNomDebutTachePlanifiee & "_" & strNomTache.Substring(0, strNomTache.Length - 4) & intIncrementFichierExistant.ToString.PadLeft(3, "0") & ".BAT")
                blnActiverEvenement = True
                intIncrementFichierExistant += 1
            Loop Until File.Exists(me.beCheminBatch.Text) = False
        ElseIf Me._batch IsNot Nothing Then
            ' Editing keeps the stored batch path; events are disabled so that setting the text
            ' does not count as a user change.
            blnActiverEvenement = False
            me.beCheminBatch.Text = Me._batch.ParametresGeneraux.strCheminFichierBatch
            blnActiverEvenement = True
        End If
    End Sub

    Private Sub remplirPaveDeclenchement()
        Dim dailyTrigger As DailyTrigger
        Dim trig As Trigger
        Dim intervalle As TimeSpan
        Dim weeklyTrigger As WeeklyTrigger
        Dim strDaysOfWeek As String

        ' With no task or no trigger, the start date and time default to now and the repetition
        ' choice depends on the page currently selected in XTCGlobal. The Scenario page also moves
        ' the start time to 05:00 today.
        If _tache Is Nothing OrElse _tache.Definition.Triggers.Count = 0 Then
            Me.dateLancementTache.EditValue = DateTime.Now
            Me.teLancementTache.EditValue = DateTime.Now

            Select Case Me.XTCGlobal.SelectedTabPageIndex
                Case Me.intConstIndexPanneauScenario
                    Me.teLancementTache.EditValue = New DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, 5, 0, 0)
                    Me.cboRepetitionTache.SelectedIndex = 0
                Case Me.intConstIndexPanneauConversion
                    Me.cboRepetitionTache.SelectedIndex = 5
                Case Me.intConstIndexPanneauImport
                    Me.cboRepetitionTache.SelectedIndex = 0
                Case Me.intConstIndexPanneauOperation
                    Me.cboRepetitionTache.SelectedIndex = 8
                Case Me.intConstIndexSauvegardeSEv2
                    Me.cboRepetitionTache.SelectedIndex = 0
                Case Me.intConstIndexSynchroFichiersValides
                    Me.cboRepetitionTache.SelectedIndex = 8
            End Select

        Else
            ' Only the first trigger is read; any further triggers of the task are not shown.
            trig = Me._tache.Definition.Triggers(0)
            intervalle = trig.Repetition.Interval

            ' Uses the Hours and Minutes parts of the TimeSpan, not its total length. Example: a
            ' 90-minute interval has Hours = 1, so it shows "1 heure" and drops the 30 minutes. An
            ' interval of 1 minute or less leaves the text empty.
            If intervalle.Hours > 0 Then
                If intervalle.Hours > 1 Then
                    Me.cboRepetitionTache.Text = intervalle.Hours.ToString & " " & Traduire("heures")
                Else
                    Me.cboRepetitionTache.Text = Traduire("1 heure")
                End If
            ElseIf intervalle.Minutes > 1 Then
                Me.cboRepetitionTache.Text = intervalle.Minutes.ToString & " " & Traduire("minutes")
            Else
                Me.cboRepetitionTache.Text = ""
            End If

            ' The duration is shown in its largest non-zero unit only. Example: 1 day 12 hours
            ' shows "1 jour(s)". A zero duration means "Indéfiniment".
            intervalle = trig.Repetition.Duration
            If intervalle.Days > 0 Then
                Me.cboRepetitionPourUneDureeDe.Text = intervalle.Days & " " & Traduire("jour(s)")
            ElseIf intervalle.Hours > 0 Then
                Me.cboRepetitionPourUneDureeDe.Text = intervalle.Hours & " " & Traduire("heure(s)")
            ElseIf intervalle.Minutes > 0 Then
                Me.cboRepetitionPourUneDureeDe.Text = intervalle.Minutes & " " & Traduire("minute(s)")
            Else
                Me.cboRepetitionPourUneDureeDe.Text = Traduire("Indéfiniment")
            End If

            Me.dateLancementTache.EditValue = trig.StartBoundary
            Me.teLancementTache.EditValue = trig.StartBoundary

            weeklyTrigger = Nothing
            ' A weekly trigger is tried first and a daily one second. For any other trigger type,
            ' only the repetition and start fields are filled.
            weeklyTrigger = TryCast(trig, WeeklyTrigger)
            If weeklyTrigger IsNot Nothing Then
                Me.chkTacheActivee.Checked = weeklyTrigger.Enabled
                Me.chkChaqueSemaine.Checked = True
                ' A combined flags enum prints as a list such as "monday, friday", so each day box
                ' is set by a substring test. For "alldays", the day boxes keep their current
                ' state.
                strDaysOfWeek = weeklyTrigger.DaysOfWeek.ToString.ToLower
                If strDaysOfWeek <> "alldays" Then
                    Me.chkDimanche.Checked = strDaysOfWeek.Contains("sunday")
                    Me.chkLundi.Checked = strDaysOfWeek.Contains("monday")
                    Me.chkMardi.Checked = strDaysOfWeek.Contains("tuesday")
                    Me.chkMercredi.Checked = strDaysOfWeek.Contains("wednesday")
                    Me.chkJeudi.Checked = strDaysOfWeek.Contains("thursday")
                    Me.chkVendredi.Checked = strDaysOfWeek.Contains("friday")
                    Me.chkSamedi.Checked = strDaysOfWeek.Contains("saturday")
                End If
                Me.txtNombreSemainesRepetitions.Text = weeklyTrigger.WeeksInterval
                ' The trigger's Enabled value set above is replaced by the task-level
                ' Settings.Enabled, so the task setting decides the check box.
                Me.chkTacheActivee.Checked = _tache.Definition.Settings.Enabled
            Else
                dailyTrigger = Nothing
                trig = Me._tache.Definition.Triggers(0)
                dailyTrigger = TryCast(trig, DailyTrigger)
                If dailyTrigger IsNot Nothing Then
                    Me.chkTacheActivee.Checked = dailyTrigger.Enabled
                    Me.chkChaqueJour.Checked = True
                    Me.txtNombreJoursRepetition.Text = dailyTrigger.DaysInterval
                    Me.chkTacheActivee.Checked = _tache.Definition.Settings.Enabled
                End If
            End If
        End If
    End Sub

    Private Sub remplirPaveImportExport()
        Dim dtSocietes As DataTable

        ' Import is the default direction; an ImportExport batch replaces it with its isImport
        ' flag.
        Me.ceImporter.Checked = True
        If Me._batch IsNot Nothing Then
            If _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport Then
                Me.ceImporter.Checked = Me._batch.ParametresImportExport.isImport
            End If
        End If

        ' On liste les sociétés existantes au sein de la base des fiches type
        Me.cboImportExportSociete.Properties.Items.Clear()

        dtSocietes = BaseDeDonnees.RecupererDonneesBase("SELECT SOC_NOM FROM SOCIETE", ModuleSociete.BDD, False, gConnexionSOCW, -1, Nothing, Nothing)
        If dtSocietes IsNot Nothing AndAlso dtSocietes.Rows.Count > 0 Then
            For Each drSociete As DataRow In dtSocietes.Rows
                ' Company names are upper-cased when listed; the stored company is upper-cased
                ' below too, so the match ignores case.
                Me.cboImportExportSociete.Properties.Items.Add(drSociete("SOC_NOM").ToString.ToUpper)
            Next
        End If

        If Me.cboImportExportSociete.Properties.Items.Count > 0 Then
            Me.cboImportExportSociete.SelectedIndex = 0
        End If

        ' The stored company is selected only if it is still in the list; otherwise the first
        ' company chosen above stays selected.
        If _batch IsNot Nothing AndAlso _batch.ParametresImportExport.strSociete <> String.Empty AndAlso Me.cboImportExportSociete.Properties.Items.Contains(_batch.ParametresImportExport.strSociete.ToUpper) Then
            Me.cboImportExportSociete.SelectedItem = _batch.ParametresImportExport.strSociete.ToUpper
        End If

        If Me._batch IsNot Nothing Then
            If Me._batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport Then
                ' The export block runs before the import block, so if a batch had both flags set,
                ' the import settings would be applied last and decide which panel is visible.
                If Me._batch.ParametresImportExport.isExport = True Then
                    Me.panExport.Visible = True
                    Me.panImport.Visible = False
                    Me.ceExporter.Checked = True
                    Me.ceImporter.Checked = False
                    Me.cboExportType.SelectedIndex = Me._batch.ParametresImportExport.typeExport
                    Me.chkExportInclureHisto.Checked = Me._batch.ParametresImportExport.isInclureHisto
                    Me.btnFichierExport.Text = Me._batch.ParametresImportExport.strFile
                End If
            End If
        End If

        If Me._batch IsNot Nothing Then
            If Me._batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport Then
                If Me._batch.ParametresImportExport.isImport = True Then
                    Me.panExport.Visible = False
                    Me.panImport.Visible = True
                    Me.ceExporter.Checked = False
                    Me.ceImporter.Checked = True
                    Me.chkImportInsererRemises.Checked = Me._batch.ParametresImportExport.isInsererRemises
                    Me.btnFichierImport.Text = Me._batch.ParametresImportExport.strFile
                End If
            End If
        End If

        If Me._batch IsNot Nothing Then
            If Me._batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport Then
                ' The report path and its display option are shared by import and export, so they
                ' are filled whatever the direction.
                Me.sbImportFichierRapport.Text = Me._batch.ParametresImportExport.strCheminRapportImportationExportation
                Me.ceImportExportAfficherRapport.Checked = Me._batch.ParametresImportExport.isAfficherRapport
            End If
        End If

    End Sub

    Private Sub remplirPaveOperation()
        Dim dtOperationsExtremites As DataTable = Nothing
        Dim drOpe As DataRow
        Dim drOperationDefinition As DataTable
        Dim laPremiereOperation As String

        Me.clbOperations.Items.Clear()

        ' The direction is taken from the first stored operation only: if its file name (compared
        ' in lower case, with quotes doubled for SQL) is marked "R", the outbound box is cleared
        ' before the list is queried.
        If Me._batch IsNot Nothing AndAlso Me._batch.lstOperations.Count > 0 Then
            laPremiereOperation = Me._batch.lstOperations.Item(0)
            drOperationDefinition = BaseDeDonnees.RecupererDonneesBase("SELECT SENS_TRANSFERT FROM OPERATION WHERE LCASE(NOM_FICHIER) = '" & Replace(laPremiereOperation.ToLower, "'", "''") & "'", ModuleTransmission.BDD, False, gConnexionETEW, -1, Nothing, Nothing)
            If drOperationDefinition IsNot Nothing AndAlso drOperationDefinition.Rows.Count > 0 Then
                If drOperationDefinition.Rows(0).Item("SENS_TRANSFERT").ToString = "R" Then
                    Me.chkOperationSensAller.Checked = False
                End If
            End If
        End If

        ' Opérations
        dtOperationsExtremites = BaseDeDonnees.RecupererDonneesBase("SELECT NOM_OPERATION FROM OPERATION WHERE SENS_TRANSFERT = " & If(Me.chkOperationSensAller.Checked, "'A'", "'R'"), ModuleTransmission.BDD, False, gConnexionETEW, -1, Nothing, Nothing)
        If dtOperationsExtremites IsNot Nothing AndAlso dtOperationsExtremites.Rows.Count > 0 Then
            For Each drOpe In dtOperationsExtremites.Rows
                Me.clbOperations.Items.Add(drOpe.Item("NOM_OPERATION"))
            Next
        End If

        If Me._batch IsNot Nothing Then
            ' Only once during load, when the chosen direction has no operation, both direction
            ' check boxes are toggled to the opposite value.
            If Me._blnChargementForm AndAlso Me.clbOperations.ItemCount = 0 Then
                Me._blnChargementForm = False
                Me.chkOperationSensAller.Checked = Not Me.chkOperationSensAller.Checked
                Me.chkOperationSensRetour.Checked = Not Me.chkOperationSensRetour.Checked
            End If

            Dim strNomFichierBase As String

            Dim clItemOperation As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            For Each clItemOperation In Me.clbOperations.Items
                ' Each listed operation is mapped back to its NOM_FICHIER and lower-cased before
                ' the lookup, so lstOperations must hold lower-case file names for an item to be
                ' checked.
                strNomFichierBase = BaseDeDonnees.RecupererDonneeChamp(ModuleTransmission.BDD, "OPERATION", "NOM_FICHIER", "NOM_OPERATION = '" & Replace(clItemOperation.Value.ToString, "'", "''") & "'", "", gConnexionETEW)
                If Me._batch.lstOperations.Contains(strNomFichierBase.ToLower) Then
                    clItemOperation.CheckState = CheckState.Checked
                End If
            Next
        End If

        If Me._batch IsNot Nothing Then
            ' The Operation pane's options are copied only for a ScenarioOperation batch and come
            ' from the same ParametresScenarioOperation fields as the Scenario pane.
            If Me._batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation Then
                Me.chkOperationAutoPlus.Checked = Me._batch.ParametresScenarioOperation.isAuto
                Me.chkOperationAutoClosePlus.Checked = Me._batch.ParametresScenarioOperation.isAutoClose
                Me.chkOperationService.Checked = Me._batch.ParametresScenarioOperation.isService
                Me.chkOperationIntegrationAuto.Checked = Me._batch.ParametresScenarioOperation.isIntegrationAuto
            End If
        End If
    End Sub

    Private Sub remplirPaveScenario()
        Dim dtScenario As DataTable = Nothing
        Dim drScenario As DataRow

        Me.clbScenarios.Items.Clear()
        dtScenario = BaseDeDonnees.RecupererDonneesBase("SELECT NOM_SCENARIO FROM SCENARIO", ModuleTransmission.BDD, False, gConnexionETEW, -1, Nothing, Nothing)
        If dtScenario IsNot Nothing AndAlso dtScenario.Rows.Count > 0 Then
            For Each drScenario In dtScenario.Rows
                ' Scenario names are listed in upper case and compared in lower case with
                ' lstScenarios below, so stored scenario names must be lower case to match.
                Me.clbScenarios.Items.Add(drScenario.Item("NOM_SCENARIO").ToString.ToUpper)
            Next
        End If

        If Me._batch IsNot Nothing Then
            Dim clItemScenario As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            For Each clItemScenario In Me.clbScenarios.Items
                If Me._batch.lstScenarios.Contains(clItemScenario.Value.ToString.ToLower) Then
                    clItemScenario.CheckState = CheckState.Checked
                End If
            Next
        Else
            ' A new task starts with every scenario checked.
            Me.clbScenarios.CheckAll()
        End If

        If Me._batch IsNot Nothing Then
            If Me._batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation Then
                Me.chkScenarioAutoPlus.Checked = Me._batch.ParametresScenarioOperation.isAuto
                Me.chkScenarioAutoClosePlus.Checked = Me._batch.ParametresScenarioOperation.isAutoClose
                Me.chkScenarioService.Checked = Me._batch.ParametresScenarioOperation.isService
                Me.chkScenarioIntegrationAuto.Checked = Me._batch.ParametresScenarioOperation.isIntegrationAuto
            End If
        End If
    End Sub

    Private Sub remplirCboProfil()
        Dim strNomProfil As String
        Dim lstProfilXML As New List(Of String)

        Me.cboProfil.Properties.Items.Clear()

        ' When the decrypted GESTION_DES_PROFILS setting equals "non", the combo is disabled and
        ' left empty, and the batch's stored profile is ignored.
        If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "non" Then
            Me.cboProfil.Enabled = False
            Exit Sub
        End If

        For Each unProfilXML As GestionFichierXML.PROFILS In GestionFichierXML.ConfigXMLSe.PROFILSCollection
            ' The "_DEFAULT_" entry is never offered; the other names are sorted before they are
            ' added.
            If unProfilXML.NOM <> "_DEFAULT_" Then
                lstProfilXML.Add(unProfilXML.NOM)
            End If
        Next

        lstProfilXML.Sort()

        For Each strNomProfil In lstProfilXML
            Me.cboProfil.Properties.Items.Add(strNomProfil)
        Next
        If Me.cboProfil.Properties.Items.Count > 0 Then
            Me.cboProfil.SelectedIndex = 0
        End If


        ' The stored profile is matched case-insensitively; if no entry matches, the first profile
        ' chosen above stays selected.
        If Me._batch IsNot Nothing Then
            Dim intIndex As Integer
            For intIndex = 0 To Me.cboProfil.Properties.Items.Count - 1
                If Me.cboProfil.Properties.Items(intIndex).ToString.ToLower = Me._batch.ParametresGeneraux.strProfil.ToLower Then
                    Me.cboProfil.SelectedIndex = intIndex
                    Exit For
                End If
            Next
        End If
    End Sub

#End Region

#Region "Sauvegarde de Vérification"
    Private Sub BtnEnregistrer_Click(sender As Object, e As EventArgs) Handles btnEnregistrer.Click
        Dim blnResultat As Boolean

        ' Saves both the batch file and the scheduled task; when enregistrerForm returns False,
        ' the form stays open with its current input.
        blnResultat = enregistrerForm(FormAjoutModificationTachesPlanifiees.enumTypeEnregistrement.BatchEtTache)
        If blnResultat Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

#End Region

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Try
        Catch ex As Exception

        End Try
    End Sub
End Class
