' Reads a scheduled task's batch file back into the form's shared _batch object, and holds the
' edit form's event handlers and its final validation. analyseFichierBatch takes its path either
' from its argument or from the first action of the shared _tache. It checks read access and,
' through isFileLocked, whether the file is locked. It then scans the file line by line, setting
' the batch type and the profile, conversion, scenario/operation or import/export settings.
' controlerForm checks the visible tab's fields and then the schedule fields. Both return "OK" on
' success or a French message otherwise, so callers must compare against that exact string.
Imports System.IO
Imports TurboDLL.General
Imports Microsoft.Win32.TaskScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports SuiteEntreprise.FormGestionTachesPlanifiees
Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns "OK" when the file was read, or an error message otherwise. An explicit non-empty
    ''' path takes priority over the path stored in the current task.
    ''' </summary>
    Private Function analyseFichierBatch(Optional ByVal strCheminFichierBatch As String = "") As String
        Try
            'cf doc:
            'dossier \doc\batchs planifiés
            Dim strCheminFichierBatchAnalyse As String = String.Empty
            ' A fresh FichierBatch on every call keeps settings from a previous analysis from
            ' leaking into this one, because the rest of the form reads _batch afterwards.
            _batch = New FichierBatch
            'on récupère le chemin du fichier batch
            If strCheminFichierBatch <> String.Empty Then
                'passage par parametre
                strCheminFichierBatchAnalyse = strCheminFichierBatch
            Else
                'picorage dans la tache
                If _tache Is Nothing Then Return "Tache non identifiée"
                ' A task with no action has no batch to read. Returning early here also keeps
                ' Item(0) below from being called on an empty collection.
                If _tache.Definition.Actions.Count = 0 Then Return "Aucun fichier Batch trouvé pour cette tâche planifiée"
                ' The first action is treated as the batch launcher. If it is not an ExecAction,
                ' the conversion throws and the outer Catch returns the error text.
                Dim taskAction As ExecAction = _tache.Definition.Actions.Item(0)
                ' Quotes are removed because a scheduled action path is often stored quoted, and
                ' the quoted form cannot be opened as a file path.
                strCheminFichierBatchAnalyse = taskAction.Path.Replace("""", "")
                ' The task name is only known when the path comes from _tache. With an explicit
                ' path it keeps whatever default FichierBatch gives it.
                _batch.ParametresGeneraux.strNomTache = _tache.Name
            End If
            ' The path is recorded before the access checks, so _batch holds it even when one of
            ' the following checks returns an error.
            _batch.ParametresGeneraux.strCheminFichierBatch = strCheminFichierBatchAnalyse
            If Not isLectureFichierAuthorisee(strCheminFichierBatchAnalyse) Then Return "Lecture fichier Batch impossible, accès non autorisé"
            ' isFileLocked opens the file exclusively, so this also fails while another program
            ' holds the batch open.
            If isFileLocked(strCheminFichierBatchAnalyse) Then Return "Ecriture fichier Batch impossible, fichier en cours d'utilisation ou inaccessible"
            'on boucle le fichier batch
            Using sr As StreamReader = New StreamReader(strCheminFichierBatchAnalyse)
                ' By default each line is split on "/", so that command-line switches become
                ' separate items. A conversion batch, detected on its first line, is split on "="
                ' instead so that SET name/value pairs separate. indexBoucle starts at -1 so that
                ' the first line read gets index 0.
                Dim strSeparateur As String = "/", indexBoucle As Integer = -1, isFichierTypeConversion As Boolean = False, isSauvegardeSE2 As Boolean = False
                Do While Not sr.EndOfStream
                    ' Every comparison below is against lowercase text. Values copied out, such as
                    ' profile names or file paths, are therefore lowercase unless ToUpper is
                    ' applied.
                    Dim strLigne As String = sr.ReadLine().ToLower, strItems() As String, strProg As String
                    indexBoucle += 1
                    'on teste si ligne 0 est un echo off
                    If indexBoucle = 0 AndAlso strLigne = "@echo off" Then
                        ' "@echo off" as the very first line marks a conversion script. After
                        ' this, item 0 of every line is no longer taken as the executable path.
                        _batch.typeBatch = FichierBatch.EnumTypeBatch.Conversion
                        strSeparateur = "="
                        isFichierTypeConversion = True
                    End If
                    'teste si  batch de sauvegarde
                    If strLigne.Contains("turbo_sauvegarde.exe") Then
                        ' A backup batch is recognised anywhere in the file by the executable name
                        ' on the line. No other line is parsed for it.
                        _batch.typeBatch = FichierBatch.EnumTypeBatch.SauvegardeSEv2
                        'on  récupère le profil
                        Dim vtabLigneSauvegardeSE2() As String = strLigne.Split(" ")
                        ' The profile is the last space-separated word of that line. For example,
                        ' turbo_sauvegarde.exe "monprofil" yields monprofil once the quotes are
                        ' removed. A profile name that contains spaces would only keep its last
                        ' word.
                        If vtabLigneSauvegardeSE2 IsNot Nothing AndAlso Not IsEmpty(vtabLigneSauvegardeSE2(vtabLigneSauvegardeSE2.Length - 1), True) Then
                            'dernier element du tableau   sauvegarde.exe "MON PROFIL"
                            _batch.ParametresGeneraux.strProfil = vtabLigneSauvegardeSE2(vtabLigneSauvegardeSE2.Length - 1).Replace("""", "")
                        End If
                        ' Returning here stops reading the file at once, leaving the rest of the
                        ' lines unparsed.
                        Return "OK"
                    End If
                    'sinon
                    strItems = strLigne.Split(strSeparateur)
                    ' With the default "/" separator, a line such as "c:\app\x.exe" /profil+"p1"
                    ' /sce+"s1" gives three items. Item 0 becomes the executable path, item 1 sets
                    ' the profile to p1, and item 2 adds s1 to lstScenarios.
                    With _batch
                        ' Each item is tested against the markers in order, and the first match
                        ' wins. Exact-match tests such as "set chemin_filefrom" must stay ahead of
                        ' the broader Contains("filefrom") test further down.
                        For i = 0 To strItems.Length - 1
                            strProg = strItems(i).Replace("""", "").Trim
                            'on teste la commande
                            If i = 0 AndAlso Not isFichierTypeConversion Then 'NOTA  l'echo off peut etre le premeir element s'il s'agit d'un batch de conversion
                                'ligne 0
                                .ParametresGeneraux.strCheminExecutable = strProg
                                ' The file-sync type is only set while no other type has been
                                ' detected yet, so an earlier classification is not overwritten.
                                If strProg.ToLower.Contains("tsslinker.exe") AndAlso .typeBatch = FichierBatch.EnumTypeBatch.None Then .typeBatch = FichierBatch.EnumTypeBatch.SynchroFichiersValides
                            Else
                                'on recherche le nom du programme suivant
                                If strProg.StartsWith("for %%f") Then
                                    ' A "for %%f" line starts the conversion loop body. Nothing
                                    ' after it is configuration, so Exit Do leaves the reading
                                    ' loop and the method returns "OK".
                                    Exit Do
                                ElseIf strProg = "set chemin_filefrom" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    ' The guard covers a "set chemin_filefrom" line with nothing
                                    ' after "=", in which case the folder keeps its previous
                                    ' value.
                                    If strItems.Length > 1 Then
                                        Dim strDossier As String = strItems(1).Replace("""", "")
                                        .ParametresConversion.strDossierFrom = strDossier.ToUpper
                                    End If
                                ElseIf strProg = "set chemin_fileto" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    If strItems.Length > 1 Then
                                        Dim strDossier As String = strItems(1).Replace("""", "")
                                        ' The "to", "err" and "bak" folders go through CutString
                                        ' with a length one shorter than the value before
                                        ' upper-casing. strDossierFrom above does not.
                                        .ParametresConversion.strDossierTo = CutString(strDossier, 0, strDossier.Length - 1).ToUpper
                                    End If
                                ElseIf strProg = "set chemin_fileerr" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    If strItems.Length > 1 Then
                                        Dim strDossier As String = strItems(1).Replace("""", "")
                                        .ParametresConversion.strDossierErr = CutString(strDossier, 0, strDossier.Length - 1).ToUpper
                                    End If
                                ElseIf strProg = "set chemin_filebak" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    If strItems.Length > 1 Then
                                        Dim strDossier As String = strItems(1).Replace("""", "")
                                        .ParametresConversion.strDossierBak = CutString(strDossier, 0, strDossier.Length - 1).ToUpper
                                    End If
                                ElseIf strProg = "set filter" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    If strItems.Length > 1 Then
                                        ' The filter keeps its lowercase form, unlike the folders,
                                        ' which are upper-cased.
                                        .ParametresConversion.strFilterFichiers = strItems(1).Replace("""", "")
                                    End If
                                ElseIf strProg.Contains("profils+") Then
                                    ' "profils+", "profil+" and "profil=" all feed the same
                                    ' strProfil. Split(...)(1) assumes the marker is followed by
                                    ' text; if nothing follows, the resulting exception ends the
                                    ' whole analysis through the outer Catch.
                                    .ParametresGeneraux.strProfil = strProg.Split("+")(1).Replace("""", "")
                                ElseIf strProg.Contains("profil+") Then
                                    .ParametresGeneraux.strProfil = strProg.Split("+")(1).Replace("""", "")
                                ElseIf strProg.Contains("profil=") Then
                                    .ParametresGeneraux.strProfil = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("sce+") Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.ScenarioOperation
                                    ' Each sce+ or ope+ switch appends one entry, so several
                                    ' switches on a line accumulate. Repeated names are added
                                    ' again rather than merged.
                                    .lstScenarios.Add(strProg.Split("+")(1).Replace("""", ""))
                                ElseIf strProg.Contains("ope+") Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.ScenarioOperation
                                    .lstOperations.Add(strProg.Split("+")(1).Replace("""", ""))
                                ElseIf strProg.Contains("auto+") Then
                                    .ParametresScenarioOperation.isAuto = True
                                ElseIf strProg.Contains("autoclose+") Then
                                    .ParametresScenarioOperation.isAutoClose = True
                                ElseIf strProg = "service" Then
                                    .ParametresScenarioOperation.isService = True
                                ElseIf strProg = "integration" Then
                                    .ParametresScenarioOperation.isIntegrationAuto = True
                                ElseIf strProg.Contains("filefrom") Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.Conversion
                                    .ParametresConversion.strFileFrom = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("fileto") Then
                                    .ParametresConversion.strFileTo = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("fileerr") Then
                                    .ParametresConversion.strFileErr = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("filebak") Then
                                    .ParametresConversion.strFileBak = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("conversiondossier.vbs") Then
                                    ' The folder for the VBS converter is the second
                                    ' space-separated word of the item, with quotes stripped.
                                    .ParametresConversion.strDossierFrom = strProg.Split(" ")(1).Replace("""", "")
                                ElseIf strProg = "import" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.ImportExport
                                    .ParametresImportExport.isImport = True
                                ElseIf strProg = "export" Then
                                    .typeBatch = FichierBatch.EnumTypeBatch.ImportExport
                                    .ParametresImportExport.isExport = True
                                ElseIf strProg.Contains("type_export") Then
                                    Try
                                        ' The text after "=" must name an EnumTypeExport member. A
                                        ' value that cannot be parsed is silently ignored, so
                                        ' typeExport keeps its default.
                                        .ParametresImportExport.typeExport = System.Enum.Parse(GetType(EnumTypeExport), strProg.Split("=")(1).Replace("""", ""))
                                    Catch
                                    End Try
                                ElseIf strProg = "inclure_histo" Then
                                    .ParametresImportExport.isInclureHisto = True
                                ElseIf strProg.Contains("file=") Then
                                    .ParametresImportExport.strFile = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg = "inserer_remises" Then
                                    .ParametresImportExport.isInsererRemises = True
                                ElseIf strProg.Contains("rapport=") Then
                                    .ParametresImportExport.strCheminRapportImportationExportation = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg.Contains("societe=") Then
                                    .ParametresImportExport.strSociete = strProg.Split("=")(1).Replace("""", "")
                                ElseIf strProg = "afficher_rapport" Then
                                    .ParametresImportExport.isAfficherRapport = True
                                Else
                                    'type inconnu ?
                                End If
                            End If
                        Next
                    End With
                Loop
            End Using
            Return "OK"
        Catch ex As Exception
            ' The message includes the stack trace. It is shown in a message box and also
            ' returned, so the caller receives something other than "OK".
            Dim strMessage As String = "Erreur lors de l'analyse du fichier batch : " + ex.Message + ControlChars.NewLine + ex.StackTrace
            MsgBox(strMessage)
            Return strMessage
        End Try
    End Function
    ''' <summary>
    ''' Opens the file with FileMode.Open only. File.Open then requests read/write access with no
    ''' sharing, so any other open handle on the file causes an IOException.
    ''' </summary>
    Public Function isFileLocked(ByVal filePath As String) As Boolean
        Try
            Using fs As FileStream = File.Open(filePath, System.IO.FileMode.Open)
            End Using
        Catch ex As IOException
            ' Masking with 65535 keeps the low 16 bits of the HRESULT, which carry the Win32 error
            ' code. Only codes 32 and 33 count as locked. Any other IOException, such as a missing
            ' file, falls through to False, while exceptions that are not IOException propagate to
            ' the caller.
            Dim errorCode As Int32 = System.Runtime.InteropServices.Marshal.GetHRForException(ex) And 65535
            If errorCode = 32 OrElse errorCode = 33 Then
                Return True
            End If
        End Try
        Return False
    End Function

    Private Sub LabelControl7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl7.Click

    End Sub

    Private Sub ceImporter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceImporter.CheckedChanged
        ' Each panel follows its own checkbox. Only ceImporter's event is handled here, so
        ' panExport is refreshed whenever the import checkbox changes.
        panImport.Visible = ceImporter.Checked
        panExport.Visible = ceExporter.Checked
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAction.SelectedIndexChanged
        ' The combo index is used directly as the tab page index, so the combo items must stay in
        ' the same order as the tab pages.
        XTCGlobal.SelectedTabPageIndex = cboAction.SelectedIndex
        ' Default start times and repetitions are applied only when creating a task, so that
        ' editing an existing task keeps its loaded schedule.
        If blnNew = True Then
            remplirNomTache()
            Select Case XTCGlobal.SelectedTabPageIndex
                Case intConstIndexPanneauScenario
                    'gestion de l'heure
                    teLancementTache.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day, 5, 0, 0)
                    cboRepetitionTache.SelectedIndex = 0
                Case intConstIndexPanneauConversion
                    'gestion de l'heure
                    teLancementTache.EditValue = DateTime.Now
                    ' The repetition defaults are plain item indexes into cboRepetitionTache, so
                    ' they depend on that combo's item order.
                    cboRepetitionTache.SelectedIndex = 5
                Case intConstIndexPanneauImport
                    'gestion de l'heure
                    teLancementTache.EditValue = DateTime.Now
                    'gestion de la recurrence
                    cboRepetitionTache.SelectedIndex = 0
                Case intConstIndexPanneauOperation
                    'gestion de l'heure
                    teLancementTache.EditValue = DateTime.Now
                    'gestion de la recurrence
                    cboRepetitionTache.SelectedIndex = 8
                ' The backup tab shares the operation tab's repetition default, index 8.
                Case intConstIndexSauvegardeSEv2
                    teLancementTache.EditValue = DateTime.Now
                    cboRepetitionTache.SelectedIndex = 8
                Case intConstIndexSynchroFichiersValides
                    teLancementTache.EditValue = DateTime.Now
                    'gestion de la recurrence
                    cboRepetitionTache.SelectedIndex = 1
            End Select
        End If
    End Sub

    Private Sub chkOperationSensAller_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOperationSensAller.CheckedChanged
        remplirPaveOperation()
    End Sub

    Private Sub sbConversionFileFrom_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sbConversionFileFrom.ButtonClick
        Dim rep As DialogResult = SaveFileDialog1.ShowDialog
        If rep = Windows.Forms.DialogResult.OK Then
            ' A save dialog is used so the user can name a file that does not exist yet. The same
            ' pattern applies to the three handlers below.
            sbConversionFileFrom.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub sbConversionFileTo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sbConversionFileTo.ButtonClick
        Dim rep As DialogResult = SaveFileDialog1.ShowDialog
        If rep = Windows.Forms.DialogResult.OK Then
            sbConversionFileTo.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub sbConversionFileErr_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sbConversionFileErr.ButtonClick
        Dim rep As DialogResult = SaveFileDialog1.ShowDialog
        If rep = Windows.Forms.DialogResult.OK Then
            sbConversionFileErr.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub sbConversionFileBak_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles sbConversionFileBak.ButtonClick
        Dim rep As DialogResult = SaveFileDialog1.ShowDialog
        If rep = Windows.Forms.DialogResult.OK Then
            sbConversionFileBak.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Fills in the output, error and backup names from the source file. For C:\in\pay.vir this
    ''' gives C:\in\pay.vir.SCT, C:\in\pay.ERR and C:\in\pay.BAK. Any extension other than .vir or
    ''' .avp gets .XML appended.
    ''' </summary>
    Private Sub sbConversionFileFrom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbConversionFileFrom.EditValueChanged
        Dim strFileFrom As String = sbConversionFileFrom.Text, strExt As String
        ' Clearing the source leaves the derived fields unchanged.
        If String.IsNullOrWhiteSpace(strFileFrom) Then Return
        strExt = Path.GetExtension(strFileFrom)
        ' The extension test ignores case. The new suffix is appended to the full name, so the
        ' original extension is kept.
        If strExt.ToLower = ".vir" Then
            'action
            sbConversionFileTo.Text = strFileFrom + ".SCT"
        Else
            If strExt.ToLower = ".avp" Then
                'prelevement
                sbConversionFileTo.Text = strFileFrom + ".SDD"
            Else
                sbConversionFileTo.Text = strFileFrom + ".XML"
            End If
        End If
        'erreur
        sbConversionFileErr.Text = Path.Combine(If(Path.GetDirectoryName(strFileFrom), String.Empty), Path.GetFileNameWithoutExtension(strFileFrom) + ".ERR")
        'backup
        sbConversionFileBak.Text = Path.Combine(If(Path.GetDirectoryName(strFileFrom), String.Empty), Path.GetFileNameWithoutExtension(strFileFrom) + ".BAK")
    End Sub

    Private Sub sbOuvrirPlanificateurTaches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbOuvrirPlanificateurTaches.Click
        Try
            ' Starts the Windows Control Panel with the schedtasks argument, which opens the
            ' system Task Scheduler.
            System.Diagnostics.Process.Start("Control", "schedtasks")
        Catch ex As Exception
            XtraMessageBox.Show("Impossible d'ouvrir le planificateur des tâches : " + ex.Message + ControlChars.NewLine + ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Daily and weekly controls are mutually exclusive. Checking the daily box shows the day
    ''' interval and hides the week interval along with all seven weekday boxes.
    ''' </summary>
    Private Sub chkChaqueJour_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkChaqueJour.CheckedChanged
        lblChaqueJour1.Visible = chkChaqueJour.Checked
        lblChaqueJour2.Visible = chkChaqueJour.Checked
        txtNombreJoursRepetition.Visible = chkChaqueJour.Checked
        'gestion des Hebdos
        lblChaqueSemaine1.Visible = Not chkChaqueJour.Checked
        lblChaqueSemaine2.Visible = Not chkChaqueJour.Checked
        txtNombreSemainesRepetitions.Visible = Not chkChaqueJour.Checked
        chkLundi.Visible = Not chkChaqueJour.Checked
        chkMardi.Visible = Not chkChaqueJour.Checked
        chkMercredi.Visible = Not chkChaqueJour.Checked
        chkJeudi.Visible = Not chkChaqueJour.Checked
        chkVendredi.Visible = Not chkChaqueJour.Checked
        chkSamedi.Visible = Not chkChaqueJour.Checked
        chkDimanche.Visible = Not chkChaqueJour.Checked
    End Sub


    Private Sub chkTacheActivee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTacheActivee.CheckedChanged
        ' Only direct children of panDeclenchement are toggled. Nested controls follow their
        ' container's Enabled state.
        For Each ctrl As Control In panDeclenchement.Controls
            ctrl.Enabled = chkTacheActivee.Checked
        Next
    End Sub
    ''' <summary>
    ''' Walks the folder tree depth first. Each folder's own tasks are added before those of its
    ''' subfolders, so the list starts with the root folder's tasks.
    ''' </summary>
    Private Function ListerLesTaches(ByVal fld As TaskFolder) As List(Of Task)
        Dim strRetour As New List(Of Task)
        For Each tsk As Task In fld.Tasks
            strRetour.Add(tsk)
        Next
        For Each sfld As TaskFolder In fld.SubFolders
            strRetour.AddRange(ListerLesTaches(sfld))
        Next
        Return strRetour
    End Function

    Private Sub chkConversionFichier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConversionFichier.CheckedChanged
        ' The file and folder panels are always opposite, so exactly one conversion mode is
        ' visible.
        panConversionFichier.Visible = chkConversionFichier.Checked
        panConversionDossier.Visible = Not chkConversionFichier.Checked
    End Sub

    Private Sub beConversionDossier_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beConversionDossierFrom.ButtonClick
        ' The folder browser starts on the current folder only when it exists, and otherwise opens
        ' at its own default.
        If Directory.Exists(beConversionDossierFrom.Text) Then
            FolderBrowserDialog1.SelectedPath = beConversionDossierFrom.Text
        End If

        Dim rep As DialogResult = FolderBrowserDialog1.ShowDialog()
        If rep = Windows.Forms.DialogResult.OK Then
            beConversionDossierFrom.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first failing check. It puts focus on the offending control and returns its
    ''' message, with "OK" meaning every check passed. Checks run in this order: title, batch path,
    ''' the visible tab's fields, then the schedule.
    ''' </summary>
    Private Function controlerForm() As String
        If txtIntituleTache.Text.ToString = String.Empty Then
            txtIntituleTache.Focus()
            Return "champ Intitulé vide"
        End If
        If beCheminBatch.Text.ToString = String.Empty Then
            beCheminBatch.Focus()
            Return "chemin du batch non renseigné"
        End If
        Select Case XTCGlobal.SelectedTabPageIndex
            Case intConstIndexPanneauConversion
                ' The conversion check follows chkConversionDossier, not chkConversionFichier, to
                ' decide which input must be filled.
                If chkConversionDossier.Checked Then
                    If beConversionDossierFrom.Text = String.Empty Then
                        beConversionDossierFrom.Focus()
                        Return "champ dossier de conversion non renseigné"
                    End If
                Else
                    If sbConversionFileFrom.Text = String.Empty Then
                        sbConversionFileFrom.Focus()
                        Return "champ fichier d'origine de la conversion non renseigné"
                    End If
                End If

            Case intConstIndexPanneauImport
                If cboImportExportSociete.Text = String.Empty Then
                    cboImportExportSociete.Focus()
                    Return "société non renseignée"
                End If
                ' Import mode requires the import file. Otherwise the export file is required
                ' instead.
                If ceImporter.Checked Then
                    If btnFichierImport.Text = String.Empty Then
                        btnFichierImport.Focus()
                        Return "fichier d'import non renseigné"
                    End If
                Else
                    If btnFichierExport.Text = String.Empty Then
                        btnFichierExport.Focus()
                        Return "fichier d'export non renseigné"
                    End If
                End If
            Case intConstIndexPanneauOperation
                If clbOperations.CheckedItems.Count = 0 Then
                    clbOperations.Focus()
                    Return "aucune opération sélectionnée"
                End If
            Case intConstIndexPanneauScenario
                If clbScenarios.CheckedItems.Count = 0 Then
                    clbScenarios.Focus()
                    Return "aucun scénario sélectionné"
                End If
            Case intConstIndexSauvegardeSEv2
                'lettre réseau ?
                Try
                    ' Builds a DriveInfo from the start of the backup path, obtained with
                    ' CutString. Any exception, such as for a UNC path or an empty field, is
                    ' swallowed, so the check passes.
                    Dim d As New DriveInfo(CutString(beSauvegardeDossier.Text, 1))
                    ' A mapped network drive letter is rejected, and the message asks for a UNC
                    ' path instead.
                    If d.DriveType = DriveType.Network Then
                        beSauvegardeDossier.Focus()
                        Return "Le chemin de sauvegarde indiqué est une lettre réseau. Veuillez indiquer un chemin réseau (ex : \\poste_distant\dossier_sauvegarde)"
                    End If
                Catch ex As Exception

                End Try
        End Select
        'controle de la tâche planifiées
        If chkTacheActivee.Checked Then
            If dateLancementTache.Text = String.Empty Then
                dateLancementTache.Focus()
                Return "date de lancement de la tâche planifiée non renseignée"
            End If
            If teLancementTache.Text = String.Empty Then
                teLancementTache.Focus()
                Return "heure de lancement de la tâche planifiée non renseignée"
            End If
            If chkChaqueJour.Checked Then
                If txtNombreJoursRepetition.Text = String.Empty Then
                    txtNombreJoursRepetition.Focus()
                    Return "nombre de jours non renseigné"
                End If
            Else
                If txtNombreSemainesRepetitions.Text = String.Empty Then
                    txtNombreSemainesRepetitions.Focus()
                    Return "nombre de semaines non renseigné"
                End If
                ' Weekly mode needs at least one weekday. Unlike the other checks, this one moves
                ' focus to no control.
                If chkLundi.Checked = False AndAlso _
                  chkMardi.Checked = False AndAlso _
                  chkMercredi.Checked = False AndAlso _
                  chkJeudi.Checked = False AndAlso _
                  chkVendredi.Checked = False AndAlso _
                  chkSamedi.Checked = False AndAlso _
                  chkDimanche.Checked = False Then
                    Return "aucun jour n'a été sélectionné dans la semaine"
                End If
            End If
        End If
        ' Reached only when every applicable check has passed.
        Return "OK"
    End Function
  
End Class
