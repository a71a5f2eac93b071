' Turns the settings of the selected action panel into the text of a Windows batch file, writes it
' to the path in beCheminBatch, and records the batch type and path in a new _batch object,
' returning "OK" or an error message. Depending on the panel, the file holds a folder-conversion
' loop, a single converter, import or export command, one Teletransmission line per checked
' operation or scenario optionally followed by a TSSLinker integration call, a TSSLinker
' synchronisation line, or a backup command. The other handlers feed or use that path. File
' pickers share SaveFileDialog1, folder pickers share FolderBrowserDialog1, the folder fields warn
' about mapped network drives, and changing the batch path reloads an existing file into the
' matching panel. The remaining handlers open the batch in Notepad and close the form with OK or,
' after confirmation, Cancel.
Imports System.IO
Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors.Controls

Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enregistre le fichier bat sur le disque
    ''' </summary>
    ''' <returns>OK en cas de réussite, un texte d'erreur sinon</returns>
    Private Function enregistrerFichierBat() As String
        Dim strAction As String
        Dim strListeCommandes As List(Of String)
        Dim strCommandes As String
        Dim strMemorisationCommande As String
        Dim v As String
        Dim x As String
        Dim cbd As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        Dim cbdScenario As CheckedListBoxItem
        Dim strFichierBatch As String

        Try
            ' A fresh FichierBatch replaces the form's _batch on every call, so nothing from a
            ' previously loaded batch carries over; this method sets its typeBatch for each panel
            ' and, only once the file is written, its batch path.
            _batch = New FormGestionTachesPlanifiees.FichierBatch()

            strListeCommandes = New List(Of String)
            strCommandes = String.Empty
            strFichierBatch = String.Empty
            strMemorisationCommande = String.Empty

            'S'il agit sur les dossiers
            Select Case cboAction.SelectedIndex
                ' The selected action index is compared with the panel constants; when it matches
                ' none of the six cases, strCommandes stays empty, an empty file is still written
                ' and the method returns OK.
                Case intConstIndexPanneauConversion
                    'dans l'éditeur de tâches planifiées :
                    '-action 'Démarrer un programme'
                    '-programme/script "......TurboFileConverter.exe"
                    '-ajouter des arguments (facultatif)
                    '-"/fileFrom="chemin_fileFrom" /fileTo="chemin_fileTo" /fileErr="chemin_fileErr" /fileBak="chemin_fileBak""
                    strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Conversion_"
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.Conversion

                    ' With the folder option checked, a multi-line script loops over a source
                    ' folder; otherwise a single command line converts the one file named in the
                    ' sbConversion fields.
                    If chkConversionDossier.Checked Then

                        'paramètres spéciques du panneau de traitement des dossiers
                        Dim arg As New List(Of String)
                        arg.Add("@ECHO OFF")
                        ' Each set line stores a value in a batch variable; chemin_tfc holds the
                        ' converter path already wrapped in quotes, so it can be invoked as-is
                        ' even when the install folder contains spaces.
                        arg.Add("set chemin_tfc=""" & System.IO.Path.Combine(Application.StartupPath, "TurboFileConverter.exe") & """")
                        ' The opening quote stored here is closed by the one after %filter% in the
                        ' for line: with C:\in and a filter of *.txt, the loop pattern expands to
                        ' "C:\in\*.txt".
                        arg.Add("set chemin_fileFrom=""" & beConversionDossierFrom.Text)

                        ' Target, error and backup folders are optional; each set line is written
                        ' only when its box is filled, and the matching switch below uses the same
                        ' test, so no switch refers to a variable that was never set.
                        If beConversionDossierTo.Text <> String.Empty Then
                            ' The stored value keeps an opening quote and a trailing backslash;
                            ' with C:\out and a source file report.txt, the switch below becomes
                            ' /fileTo="C:\out\\report.XML".
                            arg.Add("set chemin_fileTo=""" & beConversionDossierTo.Text & "\")
                        End If
                        If beConversionDossierErr.Text <> String.Empty Then
                            arg.Add("set chemin_fileErr=""" & beConversionDossierErr.Text & "\")
                        End If
                        If beConversionDossierBak.Text <> String.Empty Then
                            arg.Add("set chemin_fileBak=""" & beConversionDossierBak.Text & "\")
                        End If

                        If cboProfil.Text <> String.Empty Then
                            arg.Add("set profil=""" & cboProfil.Text & """")
                        End If

                        ' The filter is read from the FichierBatch created at the top of this
                        ' method, not from a form control.
                        arg.Add("set filter=" & _batch.ParametresConversion.strFilterFichiers)
                        ' %%f takes each matching path in turn; inside a .bat file a for variable
                        ' is written with doubled percent signs.
                        arg.Add("for %%f in (%chemin_fileFrom%\%filter%"") do (")
                        ' Four nested ifs skip files whose extension is .bak, .err, .BAK or .ERR;
                        ' == compares case-sensitively, hence both spellings, and each if is
                        ' closed by one parenthesis of the "))))" line below.
                        arg.Add("     if not %%~xf == .bak ( if not %%~xf == .err ( if not %%~xf == .BAK ( if not %%~xf == .ERR ( ")
                        arg.Add("         echo Conversion %%f ...")
                        ' v builds one converter call per file: %%~nf is the file name without its
                        ' extension, so report.txt yields report.XML, report.ERR and report.BAK in
                        ' the respective folders.
                        v = "         %chemin_tfc% /fileFrom=""%%f"" "
                        If beConversionDossierTo.Text <> String.Empty Then
                            v = v & " /fileTo=%chemin_fileTo%\%%~nf.XML"""
                        End If
                        If beConversionDossierErr.Text <> String.Empty Then
                            v = v & " /fileErr=%chemin_fileErr%\%%~nf.ERR"""
                        End If
                        If beConversionDossierBak.Text <> String.Empty Then
                            v = v & " /fileBak=%chemin_fileBak%\%%~nf.BAK"""
                        End If
                        If cboProfil.Text <> String.Empty Then
                            ' The switch reuses the profil variable, which was stored with its
                            ' quotes already in place.
                            v = v & " /profil=%profil%"
                        End If
                        arg.Add(v)

                        arg.Add("         echo Conversion %%f terminee")
                        arg.Add("     ))))")
                        arg.Add(")")
                        'Regroupement
                        Dim sb As New Text.StringBuilder
                        ' The script lines are joined with vbNewLine, and Remove then trims the
                        ' final character of the joined text.
                        For Each x In arg
                            sb.Append(x).Append(vbNewLine)
                        Next
                        sb.Remove(sb.Length - 1, 1)
                        strCommandes = sb.ToString
                    Else
                        'dans l'éditeur de tâches planifiées :
                        '-action 'Démarrer un programme'
                        '-programme/script "......TurboFileConverter.exe"
                        '-ajouter des arguments (facultatif) : chemin vers l'application avec paramètres
                        '-Lancer dans : Lecteur + Dossier d'installation de l'application
                        strListeCommandes.Add("""" & System.IO.Path.Combine(Application.StartupPath, "TurboFileConverter.exe") & """")
                        ' In single-file mode the command is the quoted converter path followed by
                        ' switches; the profile is optional, while the four file switches are
                        ' always written, as /fileTo="" when a field is empty.
                        If cboProfil.Text <> String.Empty Then strListeCommandes.Add("/profil=""" & cboProfil.Text & """")
                        strListeCommandes.Add("/fileFrom=""" & sbConversionFileFrom.Text & """")
                        strListeCommandes.Add("/fileTo=""" & sbConversionFileTo.Text & """")
                        strListeCommandes.Add("/fileErr=""" & sbConversionFileErr.Text & """")
                        strListeCommandes.Add("/fileBak=""" & sbConversionFileBak.Text & """")

                        'Regroupement
                        Dim sbCMD As New System.Text.StringBuilder
                        ' Parts are joined by single spaces and the trailing space is dropped,
                        ' giving one line such as "C:\App\TurboFileConverter.exe"
                        ' /fileFrom="a.txt" /fileTo="b.xml"; the list is never empty here because
                        ' the program path is added first.
                        For Each strAction In strListeCommandes
                            sbCMD.Append(strAction).Append(" ")
                        Next
                        sbCMD.Remove(sbCMD.Length - 1, 1)
                        strCommandes = sbCMD.ToString

                    End If


                ' Import and export share one command line to TurboImport.exe; ceImporter decides
                ' which set of switches follows the program path.
                Case intConstIndexPanneauImport
                    'Import/export
                    '-action 'Démarrer un programme'
                    '-programme/script "......TurboImport.exe"
                    '-ajouter des arguments (facultatif)
                    '-"/file="chemin_fichier""
                    '-"/import/export" au choix
                    '-"/societe=..."
                    '-"/type_reprise" + Liste type origine (dans une éventuelle prochaine version)
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport

                    'dans l'éditeur de tâches planifiées :
                    '-action 'Démarrer un programme'
                    '-programme/script "......TurboImport.exe"
                    '-ajouter des arguments (facultatif)
                    '-Lancer dans : Lecteur + Dossier d'installation de l'application
                    '-"/file="chemin_fichier""
                    '-"/import/export" au choix
                    '-"/societe=..."
                    '-"/type_reprise" + Liste type origine

                    strListeCommandes.Add("""" & System.IO.Path.Combine(Application.StartupPath, "TurboImport.exe") & """")
                    ' Import writes /import, the optional profile, the company, the file from
                    ' btnFichierImport and, if checked, /inserer_remises.
                    If ceImporter.Checked Then
                        strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Import_"
                        'Cas de l'import
                        Call strListeCommandes.Add("/import")
                        If cboProfil.Text <> String.Empty Then strListeCommandes.Add("/profil=""" & cboProfil.Text & """")
                        strListeCommandes.Add("/societe=""" & cboImportExportSociete.Text & """")
                        strListeCommandes.Add("/file=""" & btnFichierImport.Text & """")
                        If chkImportInsererRemises.Checked Then
                            strListeCommandes.Add("/inserer_remises")
                        End If
                    Else
                        strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Export_"
                        'Cas de l'export
                        strListeCommandes.Add("/export")
                        If cboProfil.Text <> String.Empty Then strListeCommandes.Add("/profil=""" & cboProfil.Text & """")
                        strListeCommandes.Add("/societe=""" & cboImportExportSociete.Text & """")
                        strListeCommandes.Add("/file=""" & btnFichierExport.Text & """")
                        Dim en As FormGestionTachesPlanifiees.EnumTypeExport
                        ' SelectedIndex is converted to the export enum, and ToString writes the
                        ' member's name, or the bare number when no member has that value.
                        en = cboExportType.SelectedIndex
                        strListeCommandes.Add("/type_export=" & en.ToString)
                        If chkExportInclureHisto.Checked Then
                            strListeCommandes.Add("/inclure_histo")
                        End If

                    End If

                    ' The report-file and show-report switches apply to both import and export and
                    ' are appended after the mode-specific switches.
                    If sbImportFichierRapport.Text <> String.Empty Then
                        strListeCommandes.Add("/fichier_rapport=""" & sbImportFichierRapport.Text & """")
                    End If

                    If ceImportExportAfficherRapport.Checked Then
                        strListeCommandes.Add("/afficher_rapport")
                    End If

                    'Regroupement
                    Dim sbCMD As New System.Text.StringBuilder
                    ' This is the same space join as in single-file conversion; the program path
                    ' guarantees at least one entry, so Remove always has a trailing space to
                    ' drop.
                    For Each strAction In strListeCommandes
                        sbCMD.Append(strAction).Append(" ")
                    Next
                    sbCMD.Remove(sbCMD.Length - 1, 1)
                    strCommandes = sbCMD.ToString

                ' One Turbo_Teletransmission.exe line is produced per checked operation, in
                ' CheckedItems order, and the lines become successive commands of the same .bat.
                Case intConstIndexPanneauOperation
                    strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Operation_"
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation

                    Dim lstLignesBat As New List(Of String)

                    ' d1 : nom fichier ci-joint
                    For Each cbd In clbOperations.CheckedItems
                        ' The checked item holds the operation name, but the command needs its
                        ' file name, which is looked up in OPERATION by name; single quotes are
                        ' doubled for the SQL literal, so L'essai is sent as 'L''essai'.
                        Dim strNomFichierOpe As String = BaseDeDonnees.RecupererDonneeChamp(ModuleTransmission.BDD(), "OPERATION", "NOM_FICHIER", "NOM_OPERATION = '" & cbd.Value.ToString.Replace("'", "''") & "'", "", gConnexionETEW)
                        ' A new list for each operation keeps one operation's switches off the
                        ' next line.
                        strListeCommandes = New List(Of String)
                        strListeCommandes.Add("""" & System.IO.Path.Combine(Application.StartupPath, "Turbo_Teletransmission.exe") & """")
                        ' The profile, auto, autoclose and service options come from the panel and
                        ' are identical on every line; only the file after /ope+ changes from one
                        ' operation to the next.
                        strListeCommandes.Add("/ope+""" & strNomFichierOpe & """")

                        'd2 : profils destinataire
                        If cboProfil.Text <> String.Empty Then strListeCommandes.Add("/profils+""" & cboProfil.Text & """")

                        'd3 : auto+
                        If chkOperationAutoPlus.Checked Then strListeCommandes.Add("/auto+")

                        'd4 : autoclose+
                        If chkOperationAutoClosePlus.Checked Then strListeCommandes.Add("/autoclose+")

                        'd5 : mode service
                        If chkOperationService.Checked Then strListeCommandes.Add("/service")

                        'Regroupement
                        Dim sbCMD1 As New System.Text.StringBuilder
                        For Each strAction In strListeCommandes
                            sbCMD1.Append(strAction).Append(" ")
                        Next
                        sbCMD1.Remove(sbCMD1.Length - 1, 1)
                        lstLignesBat.Add(sbCMD1.ToString)
                    Next

                    'Jointure avec TSSLinker (dans le nouveau système plus de liaison automatique car chaque opération est indépendante)
                    If chkOperationIntegrationAuto.Checked Then
                        ' Added after the loop, the TSSLinker /integration call runs once, after
                        ' every operation line.
                        lstLignesBat.Add("""" & System.IO.Path.Combine(Application.StartupPath, "TSSLinker.exe") & """ /integration")
                    End If

                    'Regroupement dans un seul .bat
                    Dim sbLigneBat_Operations As New System.Text.StringBuilder
                    Dim sqllignebat_operations As String
                    ' Lines are joined by vbNewLine; when no operation is checked and integration
                    ' is off, the builder is empty, Remove(-1, 1) raises, and the outer Catch
                    ' returns its error text without writing a file.
                    For Each sqllignebat_operations In lstLignesBat
                        sbLigneBat_Operations.Append(sqllignebat_operations).Append(vbNewLine)
                    Next
                    sbLigneBat_Operations.Remove(sbLigneBat_Operations.Length - 1, 1)
                    strCommandes = sbLigneBat_Operations.ToString

                Case intConstIndexPanneauScenario
                    'transfert des scénarios
                    '-action 'Démarrer un programme'
                    '-programme/script "......Turbo_Teletransmission.exe"
                    '-"/ope+nom_fichier_scenario " + Ajout liste scénarios de division+
                    '-"/sce + nom_fichier_operation + ajout liste des opérations de division+

                    'EN cochant ce qui distingue les scénarios des opérations reste :
                    'Lancer l'intégration automatique des scénarios en cours en paramétrant TSSLinker afin qu'il lance l'intégration des seuls scénarios en cours


                    strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Scenario_"
                    ' Scenario batches reuse the ScenarioOperation type; on reload,
                    ' beCheminBatch_EditValueChanged tells the two apart by whether lstOperations
                    ' has entries.
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation
                    Dim lstLignesBat As New List(Of String)

                    ' d1 : nom fichier ci-joint
                    For Each cbdScenario In clbScenarios.CheckedItems
                        strListeCommandes = New List(Of String)
                        strListeCommandes.Add("""" & System.IO.Path.Combine(Application.StartupPath, "Turbo_Teletransmission.exe") & """")
                        ' Unlike operations, the checked item's value goes into /sce+ directly,
                        ' with no database lookup and no quote doubling.
                        strListeCommandes.Add("/sce+""" & cbdScenario.Value.ToString & """")

                        'd2 : profils destinataire
                        If cboProfil.Text <> String.Empty Then strListeCommandes.Add("/profils+""" & cboProfil.Text & """")

                        'd3 : auto+
                        If chkScenarioAutoPlus.Checked Then strListeCommandes.Add("/auto+")

                        'd4 : autoclose+
                        If chkScenarioAutoClosePlus.Checked Then strListeCommandes.Add("/autoclose+")

                        'd5 : mode service
                        If chkScenarioService.Checked Then strListeCommandes.Add("/service")

                        'Regroupement
                        Dim sbCMD2 As New System.Text.StringBuilder
                        For Each strAction In strListeCommandes
                            sbCMD2.Append(strAction).Append(" ")
                        Next
                        sbCMD2.Remove(sbCMD2.Length - 1, 1)
                        lstLignesBat.Add(sbCMD2.ToString)
                    Next

                    'Jointure avec TSSLinker (dans le nouveau système plus de liaison automatique car chaque opération est indépendante)
                    If chkScenarioIntegrationAuto.Checked Then
                        ' As for operations, TSSLinker comes last, and an empty selection with
                        ' integration off also ends in the outer Catch.
                        lstLignesBat.Add("""" & Path.Combine(Application.StartupPath, "TSSLinker.exe") & """ /integration")
                    End If

                    'Regroupement dans un seul .bat
                    Dim sbLigneBat_Scenario1 As New System.Text.StringBuilder
                    Dim sqllignebat_ceanrio As String
                    For Each sqllignebat_ceanrio In lstLignesBat
                        sbLigneBat_Scenario1.Append(sqllignebat_ceanrio).Append(vbNewLine)
                    Next
                    sbLigneBat_Scenario1.Remove(sbLigneBat_Scenario1.Length - 1, 1)
                    strCommandes = sbLigneBat_Scenario1.ToString

                Case intConstIndexSynchroFichiersValides
                    strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Synchro_Fichiers_Valides_"
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.SynchroFichiersValides

                    ''''''''''''''''''''''''
                    ' D1 - Chemin de TSSLinker
                    ''''''''''''''''''''''''
                    Dim lstSynchroFichiersValides As List(Of String)
                    lstSynchroFichiersValides = New List(Of String)
                    ' This is a single TSSLinker line whose profile is always quoted, so an empty
                    ' cboProfil still gives /profil="".
                    lstSynchroFichiersValides.Add("""" & Path.Combine(Application.StartupPath, "TSSLinker.exe") & """ /profil=""" & cboProfil.Text & """")

                    'Regroupement dans un seul .bat
                    Dim sqlLinkerFichiersValides As String
                    ' The one-item list goes through the same newline join as the multi-line
                    ' cases, so the file holds just this command.
                    Dim sbLigneBat_Linker As New System.Text.StringBuilder
                    For Each sqlLinkerFichiersValides In lstSynchroFichiersValides
                        sbLigneBat_Linker.Append(sqlLinkerFichiersValides).Append(vbNewLine)
                    Next
                    sbLigneBat_Linker.Remove(sbLigneBat_Linker.Length - 1, 1)
                    strCommandes = sbLigneBat_Linker.ToString

                Case intConstIndexSauvegardeSEv2
                    strMemorisationCommande = General.gstrNomDebutTachePlanifiee & "_Sauvegarde_SEv2_"
                    _batch.typeBatch = FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.SauvegardeSEv2

                    Dim strJalmeRauvegarde As List(Of String)
                    strJalmeRauvegarde = New List(Of String)
                    ' Turbo_Sauvegarde.exe receives two fixed arguments of 1, followed by the
                    ' profile text without quotes.
                    strJalmeRauvegarde.Add("""" & Path.Combine(Application.StartupPath, "Turbo_Sauvegarde.exe") & """" & " 1 1 " & cboProfil.Text)

                    'Regroupement dans un seul .bat
                    Dim sbLigneBatSauvegardeSEv2_1 As New System.Text.StringBuilder
                    Dim sqlSauvegardeSEv2 As String
                    For Each sqlSauvegardeSEv2 In strJalmeRauvegarde
                        sbLigneBatSauvegardeSEv2_1.Append(sqlSauvegardeSEv2).Append(vbNewLine)
                    Next
                    sbLigneBatSauvegardeSEv2_1.Remove(sbLigneBatSauvegardeSEv2_1.Length - 1, 1)
                    strCommandes = sbLigneBatSauvegardeSEv2_1.ToString

            End Select

            '2) Ecriture du batch
            Try
                ' False opens the file for overwrite, so an existing .bat at that path is replaced
                ' entirely; a missing file is created, but its folder must already exist or the
                ' inner Catch is reached.
                Using sw As New StreamWriter(beCheminBatch.Text, False)
                    sw.Write(strCommandes)
                End Using
            Catch ex As Exception
                ' Returning here skips the line below, so the batch path in _batch is set only
                ' after a successful write.
                Return "Erreur lors de l'écriture du fichier bat : " & beCheminBatch.Text & " : " & ex.Message & vbNewLine & ex.StackTrace
            End Try


            _batch.ParametresGeneraux.strCheminFichierBatch = beCheminBatch.Text

            ' Only "OK" signals success; any other return value is a message carrying the
            ' exception text and stack trace.
            Return "OK"

        Catch ex As Exception
            ' This catches failures while the commands are being built, such as the Remove on an
            ' empty selection, before anything is written to disk.
            Return "Erreur lors de la sauvegarde du batch : " & ex.Message & vbNewLine & ex.StackTrace
        End Try


    End Function

    ''' <summary>
    ''' Ouvre la boite de dialogue pour choisir le chemin du fichier à importer
    ''' </summary>
    Private Sub btnFichierImport_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnFichierImport.ButtonClick
        ' SaveFileDialog1 is shared, so this opens with whatever folder, name and filter it
        ' currently holds; only an OK result changes the field.
        Dim res As DialogResult
        res = SaveFileDialog1.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            btnFichierImport.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Ouvre la boite de dialogue pour choisir le chemin du fichier à exporter
    ''' </summary>
    Private Sub btnFichierExport_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnFichierExport.ButtonClick
        ' Same pattern as the import picker, writing the chosen name to the export field, which
        ' feeds /file in export mode.
        Dim res As DialogResult
        res = SaveFileDialog1.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            btnFichierExport.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Ouvre la boite de dialogue pour choisir le chemin du fichier rapport
    ''' </summary>
    Private Sub btnRapport_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles sbImportFichierRapport.ButtonClick
        ' The report picker also uses the shared dialog; the chosen name feeds /fichier_rapport
        ' when the batch is built.
        Dim res As DialogResult
        res = SaveFileDialog1.ShowDialog()
        If res = Windows.Forms.DialogResult.OK Then
            sbImportFichierRapport.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult to OK closes the form when it was opened with ShowDialog; nothing is
    ''' written here.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles btnQuitter.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub beCheminBatch_ButtonClick(sender As Object, e As EventArgs) Handles beCheminBatch.ButtonClick
        Dim strAncienDossier As String = SaveFileDialog1.InitialDirectory
        Dim strAncienNom As String = SaveFileDialog1.FileName
        Dim strAncienFiltre As String = SaveFileDialog1.Filter
        If beCheminBatch.Text <> String.Empty Then
            ' SaveFileDialog1 is shared with the import, export and report buttons, so the folder,
            ' name and filter set here are put back once this dialog closes. On an empty path
            ' nothing is preset, not even the filter.
            SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(beCheminBatch.Text)
            SaveFileDialog1.FileName = Path.GetFileName(beCheminBatch.Text)
            SaveFileDialog1.Filter = "Fichier batch (*.bat) | *.bat"
        End If

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Assigning EditValue raises beCheminBatch_EditValueChanged, which reloads the panels
            ' when the chosen file already exists and blnActiverEvenement is True.
            beCheminBatch.EditValue = SaveFileDialog1.FileName
        End If
        SaveFileDialog1.InitialDirectory = strAncienDossier
        SaveFileDialog1.FileName = strAncienNom
        SaveFileDialog1.Filter = strAncienFiltre
    End Sub

    Private Sub beConversionDossierTo_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles beConversionDossierTo.ButtonClick
        ' FolderBrowserDialog1 is shared by the three conversion folders; the current text is
        ' preselected only when it names an existing folder, otherwise the dialog opens on the
        ' path it last held.
        If IO.Directory.Exists(beConversionDossierTo.Text) Then
            FolderBrowserDialog1.SelectedPath = beConversionDossierTo.Text
        End If
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            beConversionDossierTo.EditValue = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub beConversionDossierErr_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles beConversionDossierErr.ButtonClick
        ' Same picker logic for the error folder.
        If IO.Directory.Exists(beConversionDossierErr.Text) Then
            FolderBrowserDialog1.SelectedPath = beConversionDossierErr.Text
        End If
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            beConversionDossierErr.EditValue = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub beConversionDossierBak_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles beConversionDossierBak.ButtonClick
        ' Same picker logic for the backup folder.
        If IO.Directory.Exists(beConversionDossierBak.Text) Then
            FolderBrowserDialog1.SelectedPath = beConversionDossierBak.Text
        End If
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            beConversionDossierBak.EditValue = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub beConversionDossierBak_EditValueChanged(sender As Object, e As EventArgs) Handles beConversionDossierBak.EditValueChanged
        ' Only existing folders that do not start with a backslash are checked, so UNC paths such
        ' as \\server\share, the form the message recommends, never trigger the warning; DriveInfo
        ' is built from CutString's result on the path, and the message appears when that drive is
        ' a network drive.
        If IO.Directory.Exists(beConversionDossierBak.Text) AndAlso Not beConversionDossierBak.Text.StartsWith("\") Then
            Dim ldi As New DriveInfo(TurboDLL.General.CutString(beConversionDossierBak.Text, 1))
            If ldi.DriveType = DriveType.Network Then
                'Cas du connecteur réseau, peut ne pas fonctionner en mode Service
                DevExpress.XtraEditors.XtraMessageBox.Show("Le lecteur choisi est un connecteur réseau, l'exécution de cette tâche risque de ne pas fonctionner." & vbNewLine & _
                                                             "Il est préférable de définir un chemin réseau dans le cas de création de tâche planifiée (ex: \\chemin_poste_distant)", _
                                                             "Connecteur réseau identifié", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub beConversionDossierErr_EditValueChanged(sender As Object, e As EventArgs) Handles beConversionDossierErr.EditValueChanged
        ' Same mapped-drive check as for the backup folder, applied to the error folder.
        If IO.Directory.Exists(beConversionDossierErr.Text) AndAlso Not beConversionDossierErr.Text.StartsWith("\") Then
            Dim ldi As New DriveInfo(TurboDLL.General.CutString(beConversionDossierErr.Text, 1))
            If ldi.DriveType = DriveType.Network Then
                'Cas du connecteur réseau, peut ne pas fonctionner en mode Service
                DevExpress.XtraEditors.XtraMessageBox.Show("Le lecteur choisi est un connecteur réseau, l'exécution de cette tâche risque de ne pas fonctionner." & vbNewLine & _
                                                             "Il est préférable de définir un chemin réseau dans le cas de création de tâche planifiée (ex: \\chemin_poste_distant)", _
                                                             "Connecteur réseau identifié", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub beConversionDossierFrom_EditValueChanged(sender As Object, e As EventArgs) Handles beConversionDossierFrom.EditValueChanged
        ' Same mapped-drive check, applied to the source folder that the conversion loop reads.
        If IO.Directory.Exists(beConversionDossierFrom.Text) AndAlso Not beConversionDossierFrom.Text.StartsWith("\") Then
            Dim ldi As New DriveInfo(TurboDLL.General.CutString(beConversionDossierFrom.Text, 1))
            If ldi.DriveType = DriveType.Network Then
                'Cas du connecteur réseau, peut ne pas fonctionner en mode Service
                DevExpress.XtraEditors.XtraMessageBox.Show("Le lecteur choisi est un connecteur réseau, l'exécution de cette tâche risque de ne pas fonctionner." & vbNewLine & _
                                                             "Il est préférable de définir un chemin réseau dans le cas de création de tâche planifiée (ex: \\chemin_poste_distant)", _
                                                             "Connecteur réseau identifié", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub beConversionDossierTo_EditValueChanged(sender As Object, e As EventArgs) Handles beConversionDossierTo.EditValueChanged
        ' Same mapped-drive check, applied to the target folder.
        If IO.Directory.Exists(beConversionDossierTo.Text) AndAlso Not beConversionDossierTo.Text.StartsWith("\") Then
            Dim ldi As New DriveInfo(TurboDLL.General.CutString(beConversionDossierTo.Text, 1))
            If ldi.DriveType = DriveType.Network Then
                'Cas du connecteur réseau, peut ne pas fonctionner en mode Service
                DevExpress.XtraEditors.XtraMessageBox.Show("Le lecteur choisi est un connecteur réseau, l'exécution de cette tâche risque de ne pas fonctionner." & vbNewLine & _
                                                             "Il est préférable de définir un chemin réseau dans le cas de création de tâche planifiée (ex: \\chemin_poste_distant)", _
                                                             "Connecteur réseau identifié", _
                                                             MessageBoxButtons.OK, _
                                                             MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Sub beCheminBatch_EditValueChanged(sender As Object, e As EventArgs) Handles beCheminBatch.EditValueChanged
        ' When blnActiverEvenement is False the change is ignored, so paths set while the flag is
        ' off never trigger a reload.
        If blnActiverEvenement = False Then Exit Sub

        ' Only an existing file is analysed; a new or mistyped path leaves the panels as they are.
        If System.IO.File.Exists(beCheminBatch.Text) = True Then
            analyseFichierBatch(beCheminBatch.Text)

            ' Routing uses _batch.typeBatch as left by analyseFichierBatch; types other than the
            ' three listed here select no tab and fill no panel.
            Select Case _batch.typeBatch
                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ImportExport
                    XTCGlobal.SelectedTabPageIndex = intConstIndexPanneauImport
                    Call remplirPaveImportExport()
                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.Conversion
                    XTCGlobal.SelectedTabPageIndex = intConstIndexPanneauConversion
                    Call remplirPaveConversion()
                Case FormGestionTachesPlanifiees.FichierBatch.EnumTypeBatch.ScenarioOperation
                    'Alors, pave général et routage sur le pave Opération ou sur le pave Scénario en fonction des lignes trouvées dans le bat
                    'On a besoin d'analyser le bat pour savoir si on remplit le pave opération et le pave scénario

                    If _batch.lstOperations.Count > 0 Then
                        XTCGlobal.SelectedTabPageIndex = intConstIndexPanneauOperation
                        Call remplirPaveOperation()
                    Else
                        XTCGlobal.SelectedTabPageIndex = intConstIndexPanneauScenario
                        Call remplirPaveScenario()
                    End If
            End Select

        End If
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' While blnNew is True the file is reported as not yet created and Notepad is not started.
        If blnNew = True Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Le fichier batch n'a pas encore été créé", "Fichier batch non créé", MessageBoxButtons.OK)
            Exit Sub
        End If

        If beCheminBatch.Text = String.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Fichier batch non renseigné", "Fichier batch non renseigné", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Notepad receives the path as its argument, so the batch is opened as text rather than
        ' run.
        Process.Start("notepad.exe", beCheminBatch.Text)

    End Sub

    Private Sub FormAjoutModificationTachesPlanifiees_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape asks for confirmation with No as the default button, so pressing Enter straight
        ' away keeps the form open; only Yes sets DialogResult to Cancel, and a form-level KeyDown
        ' sees keys typed in child controls only when KeyPreview is on.
        If e.KeyCode = Keys.Escape Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Quitter sans enregistrer ?", "Quitter sans enregistrer", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub
End Class
