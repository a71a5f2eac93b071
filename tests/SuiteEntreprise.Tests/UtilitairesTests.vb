''' <summary>The utilities: scheduled tasks, maintenance of the bases, conversions, the other programs, printing and export.</summary>
Public Class UtilitairesTests

    ''' <summary>
    ''' Starts the suite with the transfer modules, does the user's actions on the main window, then
    ''' closes it; the other windows go to the answer given (message boxes: OK unless it answers).
    ''' </summary>
    Private Shared Function Essayer(ByVal inst As Installation, ByVal actions As Action(Of Mainform), ByVal autres As Func(Of Form, Boolean)) As Repondeur
        ' Keeps the text of any exception window that appears during the run. The window itself is
        ' answered OK so the start can go on, and the assertion after the start then fails with
        ' that text as its message.
        Dim strErreur As String = Nothing
        ' The first lambda chooses the modules to start. The second is called with each window
        ' that opens and returns whether it dealt with it.
        Dim r As Repondeur = inst.Demarrer(
            Sub(modules)
                modules.Virement = True
                modules.Releve = True
                modules.Transmission = True
            End Sub,
            Function(f)
                ' An error window is closed with OK and its text kept. A later error window
                ' overwrites the kept text, so the assertion reports the last one.
                If TypeOf f Is FormException Then strErreur = DirectCast(f, FormException).RichTextBoxInfos.Text : f.DialogResult = DialogResult.OK : Return True
                ' Appears when the installation uses profiles. The test's profile and password are
                ' entered, then the window is confirmed.
                If TypeOf f Is FormDemandeMdp Then
                    ' With profiles, the login of the test's profile.
                    Dim frm As FormDemandeMdp = DirectCast(f, FormDemandeMdp)
                    frm.cboUtilisateurs.EditValue = Installation.PROFIL
                    frm.txtMDP.Text = Installation.MOT_DE_PASSE
                    frm.btnOK.PerformClick()
                    Return True
                End If
                ' Windows other than the main one go first to the test's own handler. This lets a
                ' test answer a question with Yes before the default OK given to message boxes.
                ' Returning False leaves the window unhandled.
                If TypeOf f IsNot Mainform Then
                    If autres(f) Then Return True
                    If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK : Return True
                    Return False
                End If
                ' The main window is closed in Finally so that the suite ends even when the
                ' actions throw. The failure then reaches the test instead of leaving the window
                ' open.
                Try
                    actions(DirectCast(f, Mainform))
                Finally
                    f.Close()
                End Try
                Return True
            End Function)
        ' Checked only after the start returns, so an error window met anywhere during the run
        ' fails the test.
        Assert.True(strErreur Is Nothing, strErreur)
        Return r
    End Function

    ''' <summary>The Windows account that a scheduled task runs under, which its save asks (FormLoginMotDePasseWindows).</summary>
    Private Shared Function RepondreCompteWindows(ByVal f As Form) As Boolean
        ' Returns False for every other window, so in the tests' handlers any window not matched
        ' before this call stays unhandled.
        If TypeOf f IsNot FormLoginMotDePasseWindows Then Return False
        Dim frm As FormLoginMotDePasseWindows = DirectCast(f, FormLoginMotDePasseWindows)
        frm.TextEdit1.Text = "comptable"
        frm.TextEdit2.Text = "Windows1"
        frm.sbOK.PerformClick()
        Return True
    End Function

    ''' <summary>Writes in a base of the data folder, as another program or workstation would.</summary>
    Private Shared Sub Executer(ByVal inst As Installation, ByVal strBase As String, ByVal strSql As String)
        ' Opens a fresh connection to the named base in the data folder for each statement. The
        ' Using blocks close it before the suite next touches the base.
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using cmd As New OleDbCommand(strSql, cnx)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Fills a detached DataTable and closes the connection. The rows stay readable after the
    ''' return, with no connection held open.
    ''' </summary>
    Private Shared Function Lire(ByVal inst As Installation, ByVal strBase As String, ByVal strSql As String) As DataTable
        Dim dt As New DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(inst.Donnees, strBase))
            cnx.Open()
            Using da As New OleDbDataAdapter(strSql, cnx)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    <Fact>
    Public Sub TachesPlanifiees_CreationModificationSuppression_EcriventLeBatchEtLaTache()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' Uses profiles, so the run passes through the password window that Essayer fills
                ' in.
                Using inst As New Installation(blnGestionDesProfils:=True)
                    ' The scheduler stand-in keeps its tasks in the user's data folder: the test's own.
                    Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(inst.Racine, "share"))
                    ' The scenario is stored in mixed case. Its batch is expected to carry it
                    ' upper-cased, as "RELEVES DU MATIN" in the scenario assertion below.
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO SCENARIO (NOM_SCENARIO, PROGRAM) VALUES ('Releves du matin', 'ETEBAC')")
                    ' A received operation gives the operations kind a row to tick. Its file name,
                    ' not its operation name, is what goes into the /ope+ switch.
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO OPERATION (NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES ('RECEPTION RELEVES', 'RELEVES.OPE', 'R')")
                    ' Only the text of this path reaches the conversion batch. The expected file
                    ' names below are derived from it.
                    Dim strVirements As String = Path.Combine(inst.Racine, "Remises", "VIR01.VIR")
                    Dim intFiches As Integer
                    Dim lignes As New List(Of String)
                    ' The Finally clears the variable so that later tests in the same process do
                    ' not keep this test's folder.
                    Try
                        ' A deletion question is answered Yes here, before Essayer's default OK
                        ' could reach it.
                        Dim r As Repondeur = Essayer(inst,
                            Sub(m) m.bbiMainMenuUtilitairesCreationBatch.PerformClick(),
                            Function(f)
                                If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).StartsWith("Supprimer la tâche") Then f.DialogResult = DialogResult.Yes : Return True
                                If TypeOf f Is FormGestionTachesPlanifiees Then
                                    ' The user creates four tasks, changes the backup's time, then deletes the conversion.
                                    Dim frm As FormGestionTachesPlanifiees = DirectCast(f, FormGestionTachesPlanifiees)
                                    ' Each click opens the add sheet, which the handler below
                                    ' fills according to its running count of sheets, one to four.
                                    For i As Integer = 1 To 4
                                        frm.sbNouveau.PerformClick()
                                    Next
                                    ' Read after the four creations but before the modification
                                    ' and the deletion, so the list holds all four tasks.
                                    For h As Integer = 0 To frm.GridView1.RowCount - 1
                                        lignes.Add(CStr(frm.GridView1.GetRowCellValue(h, "Nom")) & " : " & CStr(frm.GridView1.GetRowCellValue(h, "Type")))
                                    Next
                                    ' The grid shows the typed title with a prefix. For example,
                                    ' "SAUVEGARDE DU SOIR" entered on the sheet is located as
                                    ' "TurboSEv2 SAUVEGARDE DU SOIR".
                                    frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("Nom", "TurboSEv2 SAUVEGARDE DU SOIR")
                                    frm.sbModifier.PerformClick()
                                    frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("Nom", "TurboSEv2 CONVERSION DES VIREMENTS")
                                    ' Raises the deletion question, which the handler answers Yes.
                                    frm.sbDelete.PerformClick()
                                    frm.sbOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormAjoutModificationTachesPlanifiees Then
                                    Dim frm As FormAjoutModificationTachesPlanifiees = DirectCast(f, FormAjoutModificationTachesPlanifiees)
                                    ' The count tells which sheet is open. Sheets one to four are
                                    ' the new tasks, and the fifth is the one opened by Modifier.
                                    intFiches += 1
                                    Select Case intFiches
                                        Case 1
                                            frm.cboAction.SelectedIndex = 5
                                            frm.txtIntituleTache.Text = "SAUVEGARDE DU SOIR"
                                        Case 2
                                            ' Every scenario is ticked for a new task.
                                            frm.cboAction.SelectedIndex = 0
                                            frm.txtIntituleTache.Text = "SCENARIO DU MATIN"
                                        Case 3
                                            ' The statements' operation (return), then their integration.
                                            frm.cboAction.SelectedIndex = 3
                                            frm.txtIntituleTache.Text = "RELEVES"
                                            frm.chkOperationSensRetour.Checked = True
                                            frm.clbOperations.CheckAll()
                                            frm.chkOperationIntegrationAuto.Checked = True
                                        Case 4
                                            frm.cboAction.SelectedIndex = 1
                                            frm.txtIntituleTache.Text = "CONVERSION DES VIREMENTS"
                                            frm.chkConversionFichier.Checked = True
                                            frm.sbConversionFileFrom.Text = strVirements
                                        Case Else
                                            ' The fifth sheet is the modification. Only the start
                                            ' time changes; the assertion on the trigger checks
                                            ' just its time of day, 22:30.
                                            frm.teLancementTache.EditValue = New DateTime(2030, 1, 1, 22, 30, 0)
                                    End Select
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                ' Saving a task asks for the Windows account. Anything else
                                ' returns False and stays unhandled.
                                Return RepondreCompteWindows(f)
                            End Function)

                        ' Five sheets: four creations and one modification.
                        Assert.Equal(5, intFiches)
                        ' Only the first five messages are checked: four insertions, then the
                        ' update. Messages from the deletion come after them and are not compared.
                        Assert.Equal({"Tache correctement insérée", "Tache correctement insérée", "Tache correctement insérée", "Tache correctement insérée", "Tache correctement mise à jour"}, r.Messages.Take(5).ToArray())
                        ' The list: each task with the kind read back from its batch. (The conversion's
                        ' kind is read from its "/" switches, which the paths here also hold.)
                        Assert.Equal(4, lignes.Count)
                        ' Three kinds are checked. The conversion row is counted but its kind is
                        ' not compared.
                        Assert.Contains("TurboSEv2 SAUVEGARDE DU SOIR : Sauvegarde SEv2", lignes)
                        Assert.Contains("TurboSEv2 SCENARIO DU MATIN : Scénarios", lignes)
                        Assert.Contains("TurboSEv2 RELEVES : Opérations", lignes)

                        ' The batch files in the data folder, with the programs of the suite's folder.
                        Dim prog As Func(Of String, String) = Function(exe) """" & Path.Combine(inst.Programme, exe) & """"
                        ' prog quotes the full path of a program in the suite's folder, as each
                        ' batch line starts. lire reads a batch file from the data folder.
                        Dim lire As Func(Of String, String()) = Function(nom) File.ReadAllLines(Path.Combine(inst.Donnees, nom))
                        ' The backup batch is a single line: the backup program followed by its
                        ' arguments.
                        Assert.Equal({prog("Turbo_Sauvegarde.exe") & " 1 1 COMPTA"}, lire("TurboSEv2_Sauvegarde_SEv2001.BAT"))
                        ' A scenario batch has two lines: the transfer run on the upper-cased
                        ' scenario name, then the integration run.
                        Assert.Equal({prog("Turbo_Teletransmission.exe") & " /sce+""RELEVES DU MATIN"" /profils+""COMPTA"" /auto+ /autoclose+ /service", prog("TSSLinker.exe") & " /integration"}, lire("TurboSEv2_Scenario001.BAT"))
                        ' Same shape as the scenario batch, with /ope+ carrying the operation's
                        ' file name.
                        Assert.Equal({prog("Turbo_Teletransmission.exe") & " /ope+""RELEVES.OPE"" /profils+""COMPTA"" /auto+ /autoclose+ /service", prog("TSSLinker.exe") & " /integration"}, lire("TurboSEv2_Operation001.BAT"))
                        ' Drops the last four characters, ".VIR". The error and backup names are
                        ' built on what is left, so VIR01.VIR gives VIR01.ERR and VIR01.BAK, while
                        ' the target keeps the full name, giving VIR01.VIR.SCT.
                        Dim strSans As String = strVirements.Substring(0, strVirements.Length - 4)
                        Assert.Equal({prog("TurboFileConverter.exe") & " /profil=""COMPTA"" /fileFrom=""" & strVirements & """ /fileTo=""" & strVirements & ".SCT"" /fileErr=""" & strSans & ".ERR"" /fileBak=""" & strSans & ".BAK"""}, lire("TurboSEv2_Conversion001.BAT"))

                        ' The scheduled tasks: each starts its batch; the backup's at its new time; the conversion gone.
                        Using ts As New Microsoft.Win32.TaskScheduler.TaskService
                            ' Three tasks remain after the deletion: the backup, the scenario and
                            ' the operations task.
                            Assert.Equal(3, ts.RootFolder.Tasks.Count)
                            Assert.Null(ts.FindTask("TurboSEv2 CONVERSION DES VIREMENTS"))
                            Dim tache As Microsoft.Win32.TaskScheduler.Task = ts.FindTask("TurboSEv2 SAUVEGARDE DU SOIR")
                            ' The task's first action runs the backup batch from the data folder,
                            ' and its first trigger carries the modified time.
                            Assert.Equal(Path.Combine(inst.Donnees, "TurboSEv2_Sauvegarde_SEv2001.BAT"), DirectCast(tache.Definition.Actions(0), Microsoft.Win32.TaskScheduler.ExecAction).Path)
                            Assert.Equal(New TimeSpan(22, 30, 0), tache.Definition.Triggers(0).StartBoundary.TimeOfDay)
                            Assert.Equal(Path.Combine(inst.Donnees, "TurboSEv2_Scenario001.BAT"), DirectCast(ts.FindTask("TurboSEv2 SCENARIO DU MATIN").Definition.Actions(0), Microsoft.Win32.TaskScheduler.ExecAction).Path)
                        End Using
                    Finally
                        ' Cleared whether or not the assertions passed.
                        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TachesPlanifiees_SansOperationBancaire_LaSauvegardeModifieePuisSupprimee()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation(blnGestionDesProfils:=True)
                    Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(inst.Racine, "share"))
                    Dim intFiches As Integer
                    Dim heure As TimeSpan
                    Try
                        ' No bank operation in SE_ETEW: a backup task created, modified at a new time, then deleted.
                        Dim r As Repondeur = Essayer(inst,
                            Sub(m) m.bbiMainMenuUtilitairesCreationBatch.PerformClick(),
                            Function(f)
                                ' Yes to the deletion question, as in the test with four tasks.
                                If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).StartsWith("Supprimer la tâche") Then f.DialogResult = DialogResult.Yes : Return True
                                If TypeOf f Is FormGestionTachesPlanifiees Then
                                    Dim frm As FormGestionTachesPlanifiees = DirectCast(f, FormGestionTachesPlanifiees)
                                    ' One creation. Modifier then opens the second sheet, which
                                    ' only changes the time.
                                    frm.sbNouveau.PerformClick()
                                    frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("Nom", "TurboSEv2 SAUVEGARDE")
                                    frm.sbModifier.PerformClick()
                                    Using ts As New Microsoft.Win32.TaskScheduler.TaskService
                                        ' Read while the task still exists. The deletion that
                                        ' follows would leave nothing to check the modification on
                                        ' afterwards.
                                        heure = ts.FindTask("TurboSEv2 SAUVEGARDE").Definition.Triggers(0).StartBoundary.TimeOfDay
                                    End Using
                                    frm.sbDelete.PerformClick()
                                    frm.sbOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormAjoutModificationTachesPlanifiees Then
                                    Dim frm As FormAjoutModificationTachesPlanifiees = DirectCast(f, FormAjoutModificationTachesPlanifiees)
                                    intFiches += 1
                                    ' The first sheet creates the backup task, and the second,
                                    ' from Modifier, sets 22:30.
                                    If intFiches = 1 Then
                                        frm.cboAction.SelectedIndex = 5
                                        frm.txtIntituleTache.Text = "SAUVEGARDE"
                                    Else
                                        frm.teLancementTache.EditValue = New DateTime(2030, 1, 1, 22, 30, 0)
                                    End If
                                    frm.btnEnregistrer.PerformClick()
                                    Return True
                                End If
                                Return RepondreCompteWindows(f)
                            End Function)

                        ' Only messages starting with "Tache" are kept, so those from the deletion
                        ' do not count. The insertion must come before the update.
                        Assert.Equal({"Tache correctement insérée", "Tache correctement mise à jour"}, r.Messages.Where(Function(m) m.StartsWith("Tache")).ToArray())
                        Assert.Equal(New TimeSpan(22, 30, 0), heure)
                        Using ts As New Microsoft.Win32.TaskScheduler.TaskService
                            ' The deletion leaves no task at all.
                            Assert.Equal(0, ts.RootFolder.Tasks.Count)
                        End Using
                    Finally
                        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ReorganisationDesBases_RapportEtEcrituresOrphelinesSupprimees_DeverrouillageVideLesVerrous_BasesCompacteesALaFermeture()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    inst.AjouterCompte("GTVW")
                    ' A statement with its entry, and an entry whose statement is gone.
                    Executer(inst, "SE_RELW.accdb", "INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (1, #11/01/2026#, 1000, #11/03/2026#, 1100, 'EUR', 0)")
                    Executer(inst, "SE_RELW.accdb", "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_MONTANT_TRANSMIS, ECR_LIBELLE) VALUES (1, 1, #11/02/2026#, #11/02/2026#, 100, 'VIREMENT RECU')")
                    Executer(inst, "SE_RELW.accdb", "INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_MONTANT_TRANSMIS, ECR_LIBELLE) VALUES (1, 7, #10/02/2026#, #10/02/2026#, -40, 'ECRITURE ORPHELINE')")
                    ' A lock that a stopped workstation left, and an operation waiting to be sent again.
                    Executer(inst, "SE_CONNEXION.accdb", "INSERT INTO CONNEXION (idUtilisateur, idModule, idSociete, AccesSociete, idElement, TypeElement, EtatVerrou, Heure) VALUES ('424242', 'REL', 0, -1, 0, " & CInt(TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) & ", 0, #11/02/2026#)")
                    ' The report and unlock run on SE_ETEW too; the RELANCE table is expected to
                    ' be empty afterwards.
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO RELANCE (ID_RELANCE, NOM_OPERATION) VALUES (1, 'RELEVES')")
                    ' Space left free in the log base, which a compaction gives back.
                    For i As Integer = 1 To 40
                        Executer(inst, "SE_LOGW.accdb", "INSERT INTO PIECE_JOINTE (NOM_PIECE, DATA_PIECE) VALUES ('ESSAI', '" & New String("x"c, 4000) & "')")
                    Next
                    Executer(inst, "SE_LOGW.accdb", "DELETE FROM PIECE_JOINTE")
                    Dim strLog As String = Path.Combine(inst.Donnees, "SE_LOGW.accdb")
                    Dim strRapport As String = Nothing
                    Dim intVerrous, intRelances As Integer
                    Dim lngAvant As Long
                    Dim r As Repondeur = Essayer(inst,
                        Sub(m)
                            ' Reorganisation runs first, then unlock. The unlock message is
                            ' asserted at index 2, after the messages the reorganisation raised.
                            m.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.PerformClick()
                            m.bbiMainMenuUtilitairesDeverrouillage.PerformClick()
                            ' Counted inside the actions, while the suite is still running, right
                            ' after the unlock.
                            intVerrous = Lire(inst, "SE_CONNEXION.accdb", "SELECT * FROM CONNEXION WHERE idUtilisateur = '424242'").Rows.Count
                            intRelances = Lire(inst, "SE_ETEW.accdb", "SELECT * FROM RELANCE").Rows.Count
                            ' The tenth start: the bases are compacted as the suite closes.
                            lngAvant = New FileInfo(strLog).Length
                            ' Written through the suite's own settings object while it runs. The
                            ' close then finds the count at ten and compacts; the assertion below
                            ' reads the count back as "1".
                            General.GBPEuroIni.EcrireINI("GENERAL", "NbAvantCompactage", "10")
                        End Sub,
                        Function(f)
                            ' 69683 (reorganise?), 69684 (delete the entries without statement?): Yes.
                            If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("?") Then f.DialogResult = DialogResult.Yes : Return True
                            ' The reorganisation report: its text is kept before the window is
                            ' closed.
                            If TypeOf f Is FormListeMAJ Then
                                strRapport = DirectCast(f, FormListeMAJ).rtbListeMAJ.Text
                                f.Close()
                                Return True
                            End If
                            Return False
                        End Function)

                    Assert.Contains("La base va être déverrouillée", r.Messages(2))
                    ' The report covers both the transfer module's bases and the statements
                    ' module's bases.
                    Assert.Contains("Maintenance des bases du Module de Virement", strRapport)
                    Assert.Contains("Maintenance des bases du Module de Relevés", strRapport)
                    ' One orphan entry was inserted, so the report counts one removed.
                    Assert.Contains("1 non liée à un relevé supprimée", strRapport)
                    ' Only the entry linked to the statement is left.
                    Assert.Equal({"VIREMENT RECU"}, Lire(inst, "SE_RELW.accdb", "SELECT ECR_LIBELLE FROM ECRITURE").Rows.Cast(Of DataRow)().Select(Function(d) CStr(d(0))).ToArray())
                    ' A flag in the first domiciliation row is expected at -1 after the run.
                    Assert.Equal(-1, CInt(Lire(inst, "SE_SOCW.accdb", "SELECT DOS_GEN_SOLDE FROM DOMICILIATION_SOCIETE").Rows(0)(0)))
                    Assert.Equal(0, intVerrous)
                    Assert.Equal(0, intRelances)
                    ' Compacted (its free space given back, its rows kept), and the count of starts begins again.
                    Assert.True(New FileInfo(strLog).Length < lngAvant, New FileInfo(strLog).Length & " >= " & lngAvant)
                    ' The company row is still there after the compaction.
                    Assert.Equal(Installation.SOCIETE, CStr(Lire(inst, "SE_SOCW.accdb", "SELECT SOC_NOM FROM SOCIETE").Rows(0)(0)))
                    ' A new reader on bpeuro.ini reads the file as written at close, not the
                    ' running suite's settings object.
                    Assert.Equal("1", New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini")).LireINI("GENERAL", "NbAvantCompactage", "-1"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ConversionDesOperationsBancaires_AncienCheminInconnuRefuse_PuisOperationsConverties_EtDernierRapport()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' Both folders are only path texts under the test's root. The operations below
                    ' name files under the old one.
                    Dim strAncien As String = Path.Combine(inst.Racine, "SE2005")
                    Dim strNouveau As String = Path.Combine(inst.Racine, "SEv2")
                    ' Two operations under the old folder and one elsewhere. Only the first two
                    ' should be rewritten.
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO OPERATION (NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES ('RELEVES', '" & Path.Combine(strAncien, "OPE", "RELEVES.OPE") & "', 'R')")
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO OPERATION (NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES ('VIREMENTS', '" & Path.Combine(strAncien, "OPE", "VIR.OPE") & "', 'A')")
                    Executer(inst, "SE_ETEW.accdb", "INSERT INTO OPERATION (NOM_OPERATION, NOM_FICHIER, SENS_TRANSFERT) VALUES ('AUTRE', '/srv/autre/AUTRE.OPE', 'A')")
                    ' The last conversion's report, as the file converter leaves it in the program's log folder.
                    Dim strLog As String = Path.Combine(inst.Programme, "log")
                    ' The log folder may not exist yet in a fresh installation.
                    Directory.CreateDirectory(strLog)
                    File.WriteAllLines(Path.Combine(strLog, "RapportFormate.txt"), {
                        "VIR01.VIR;1;DUPONT ET FILS;FR7630004001230001234567843;1;MARTIN SA;FR7630004000031234567890143;1;;",
                        "VIR01.VIR;1;DUPONT ET FILS;FR7630004001230001234567843;2;DURAND;FR76300040000312345678901;0;;IBAN du bénéficiaire incorrect"})
                    ' Counts the times the conversion window is met, one per folder tried.
                    Dim intEssais As Integer
                    Dim strInfo As String = Nothing
                    Dim rapport As DataTable = Nothing
                    Try
                        Dim r As Repondeur = Essayer(inst,
                            Sub(m)
                                m.bbiMainMenuUtilitairesConversionDesOperationsBancaires.PerformClick()
                                m.bbiMainMenuUtilitairesDerniersRapportsConversion.PerformClick()
                            End Sub,
                            Function(f)
                                ' Yes to the question announcing how many operations use the old
                                ' folder.
                                If Repondeur.EstMessage(f) AndAlso Repondeur.TexteMessage(f).Contains("?") Then f.DialogResult = DialogResult.Yes : Return True
                                If TypeOf f Is FormConvOpeBancaire Then
                                    ' A folder that no operation names first, then the old one.
                                    Dim frm As FormConvOpeBancaire = DirectCast(f, FormConvOpeBancaire)
                                    intEssais += 1
                                    ' First a folder that no operation names, which gives the
                                    ' refusal message, then the real old folder. The first pass
                                    ' returns False and the second True.
                                    frm.txtAncienRepertoireSE2005.Text = If(intEssais = 1, Path.Combine(inst.Racine, "SE2004"), strAncien)
                                    frm.txtNouveauRepertoireSE2005.Text = strNouveau
                                    frm.btnValider.PerformClick()
                                    Return intEssais = 2
                                End If
                                ' The last conversion's report: its count label and its grid's
                                ' table are kept before the window closes.
                                If TypeOf f Is FormRapportMigration Then
                                    Dim frm As FormRapportMigration = DirectCast(f, FormRapportMigration)
                                    strInfo = frm.lblNbInfo.Text
                                    rapport = DirectCast(frm.GridControlRapport.DataSource, DataTable)
                                    frm.Close()
                                    Return True
                                End If
                                Return False
                            End Function)
                        ' Exactly three messages, in this order: the refusal, the question with
                        ' its count of 2, and the completion with the same count.
                        Assert.Equal({"Aucune opération bancaire ne correspond à l'ancien chemin.",
                                      "2 opération(s) utilisent l'ancien répertoire. Voulez-vous les mettre à jour avec le nouveau répertoire ?",
                                      "Conversion terminée : 2 élément(s) mis à jour."}, r.Messages.ToArray())
                    Finally
                        ' Removed in Finally so the report does not stay in the program's log
                        ' folder for other tests.
                        File.Delete(Path.Combine(strLog, "RapportFormate.txt"))
                    End Try
                    ' Ordered by operation name, so AUTRE, RELEVES and VIREMENTS come in that
                    ' order.
                    Dim fichiers As String() = Lire(inst, "SE_ETEW.accdb", "SELECT NOM_FICHIER FROM OPERATION ORDER BY NOM_OPERATION").Rows.Cast(Of DataRow)().Select(Function(l) CStr(l(0))).ToArray()
                    ' The rewritten paths come back upper-cased under the new folder. The
                    ' operation outside the old folder keeps its text unchanged.
                    Assert.Equal({"/srv/autre/AUTRE.OPE", (strNouveau & "/OPE/RELEVES.OPE").ToUpper(), (strNouveau & "/OPE/VIR.OPE").ToUpper()}, fichiers)
                    ' Two report lines give two pieces of information.
                    Assert.Equal("2 information(s)", strInfo)
                    ' The first line was converted (1) and the second was not (0).
                    Assert.Equal({"MARTIN SA|1", "DURAND|0"}, rapport.Rows.Cast(Of DataRow)().Select(Function(l) l("NOM_DEST") & "|" & l("CONVERTIT")).ToArray())
                    Assert.Equal("IBAN du bénéficiaire incorrect", rapport.Rows(1)("MESSAGES"))
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Handles the print setup dialog first, then the print dialog for the companies' grid.
    ''' </summary>
    <Fact>
    Public Sub ConfigurationDImpression_ImprimanteEnregistree_PuisImpressionDeLaGrilleDesSocietes()
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    ' A printer of another workstation in the settings: the dialog proposes the machine's.
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' A printer name that the setup dialog is expected to replace once it is
                    ' confirmed.
                    ini.EcrireINI("GENERAL", "ImprimanteDefaut", "ANCIENNE")
                    Dim intDialogues As Integer
                    Dim strImprimante As String = Nothing
                    Dim strImprime As String = Nothing
                    Essayer(inst,
                        Sub(m)
                            m.bbiMainMenuFichiersConfigurationDImpression.PerformClick()
                            ' Read back right after the setup dialog. It holds what that dialog's
                            ' OK saved, asserted as "Essai".
                            strImprimante = ini.LireINI("GENERAL", "ImprimanteDefaut")
                            ' Fichiers > Impression on the companies' grid.
                            m.nbcModulesFrame1.ActiveGroup = m.nbgSOC
                            m.bbiMainMenuFichiersImpression.PerformClick()
                        End Sub,
                        Function(f)
                            ' Only the common dialogs are handled. They are matched by full type
                            ' name because DialogForm is a nested type of CommonDialog, written
                            ' with "+".
                            If f.GetType().FullName <> "System.Windows.Forms.CommonDialog+DialogForm" Then Return False
                            intDialogues += 1
                            ' The second dialog is the print dialog. The report about to be
                            ' printed is read at that moment from Impression's private static
                            ' field, through reflection.
                            If intDialogues = 2 Then
                                ' The report about to be printed.
                                Dim rapport = DirectCast(GetType(Impression).GetField("Rapport", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), DevExpress.XtraReports.UI.XtraReport)
                                strImprime = Repondeur.TexteApercu(rapport.PrintingSystem)
                            End If
                            ' Both dialogs are confirmed.
                            f.DialogResult = DialogResult.OK
                            Return True
                        End Function)
                    ' Two dialogs were met: the setup and the print.
                    Assert.Equal(2, intDialogues)
                    Assert.Equal("Essai", strImprimante)
                    Assert.Contains(Installation.SOCIETE, strImprime)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Set for this test's run in a test host of its own, where it does the job (its End ends that
    ''' host): the file where that run writes its data folder and the messages it met.
    ''' </summary>
    Private Const ENFANT_REINITIALISATION As String = "SE010_REINITIALISATION"

    <Fact>
    Public Sub ReinitialisationDeLInterface_SansDispositionsParDefautRefusee_PuisDispositionsRemisesEtProgrammeArrete_LesBarresRefaitesAuDemarrage()
        ' Set only in the child run that the parent starts below. There, the job runs and the
        ' parent's part is skipped.
        Dim strResultat As String = Environment.GetEnvironmentVariable(ENFANT_REINITIALISATION)
        If strResultat IsNot Nothing Then
            Installation.SurLeFilDeLInterface(
                Sub()
                    ' No Using block here, as the run in this host is ended by the suite. The root
                    ' is written first so that the parent can delete it.
                    Dim inst As New Installation()
                    File.AppendAllText(strResultat, inst.Racine & vbLf)
                    Essayer(inst, Sub(m) m.bbiMainMenuUtilitairesReinitialisationDeLInterface.PerformClick(),
                        Function(f)
                            ' Each message is written to the result file. Returning False lets
                            ' Essayer answer it with OK.
                            If Repondeur.EstMessage(f) Then File.AppendAllText(strResultat, Repondeur.TexteMessage(f) & vbLf)
                            Return False
                        End Function)
                End Sub)
            ' Keeps the child from going on into the parent's part if it comes back.
            Return
        End If
        Installation.SurLeFilDeLInterface(
            Sub()
                Using inst As New Installation()
                    Dim strDesign As String = Path.Combine(inst.Programme, "Design")
                    Dim strDefaut As String = Path.Combine(strDesign, "Defaut")
                    ' A user layout file made read-only. A successful reset must still overwrite
                    ' it with the default copy, which the assertion after the child checks.
                    Dim strGraphique As String = Path.Combine(strDesign, "54.xcxyd.xml")
                    Dim strBarres As String = Path.Combine(strDesign, "barmanager.xml")
                    Dim ini As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(Path.Combine(inst.Programme, "bpeuro.ini"))
                    ' A layout of the user's, read-only.
                    File.WriteAllText(strGraphique, "<Graphique/>")
                    File.SetAttributes(strGraphique, FileAttributes.ReadOnly)
                    Try
                        ' Without the default layouts: the code's message, nothing replaced.
                        Directory.Move(strDefaut, strDefaut & ".absent")
                        Dim r As Repondeur
                        Try
                            ' Every window is left to Essayer, so the error message gets OK.
                            r = Essayer(inst, Sub(m) m.bbiMainMenuUtilitairesReinitialisationDeLInterface.PerformClick(), Function(f) False)
                        Finally
                            ' Put back in Finally, so the next step and other tests find the
                            ' default layouts.
                            Directory.Move(strDefaut & ".absent", strDefaut)
                        End Try
                        ' Exactly one message, the replacement error.
                        Assert.Contains("Erreur lors du remplacement des fichiers de paramétrage", r.Messages.Single())
                        Assert.Equal("<Graphique/>", File.ReadAllText(strGraphique))
                        ' The serial-number flag stays at its default when the reset fails.
                        Assert.Equal("False", ini.LireINI("GENERAL", "CHGT_NUMERO_SERIE", "False"))

                        ' The job, in a test host of its own.
                        strResultat = Path.Combine(inst.Racine, "reinitialisation.txt")
                        ' Starts dotnet test on this same assembly, filtered to this test alone.
                        ' The variable tells that run to do the job and where to write.
                        Dim psi As New Diagnostics.ProcessStartInfo("dotnet", "test """ & GetType(UtilitairesTests).Assembly.Location & """ --filter ""FullyQualifiedName=" & GetType(UtilitairesTests).FullName & "." & NameOf(ReinitialisationDeLInterface_SansDispositionsParDefautRefusee_PuisDispositionsRemisesEtProgrammeArrete_LesBarresRefaitesAuDemarrage) & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                        psi.EnvironmentVariables(ENFANT_REINITIALISATION) = strResultat
                        Dim strSortie As String
                        Using p As Diagnostics.Process = Diagnostics.Process.Start(psi)
                            ' Standard error is read in the background while standard output is
                            ' read here. This keeps either pipe from filling up and blocking the
                            ' child.
                            Dim erreurs As Threading.Tasks.Task(Of String) = p.StandardError.ReadToEndAsync()
                            strSortie = p.StandardOutput.ReadToEnd() & erreurs.Result
                            p.WaitForExit()
                        End Using
                        ' The result file's first line is the child's installation root, and the
                        ' rest are the messages it met.
                        Dim lignes As String() = File.ReadAllLines(strResultat)
                        ' Deletes the child's installation folder.
                        Directory.Delete(lignes(0), True)
                        ' Exactly one message after the root. The child's output is shown if it
                        ' differs.
                        Assert.True({"Le numéro de série a été modifié. La Suite Entreprise va être arrêtée ; relancez-la pour prendre en compte le changement."}.SequenceEqual(lignes.Skip(1)), strSortie)
                        ' The read-only layout now has the default layout's content.
                        Assert.Equal(File.ReadAllText(Path.Combine(strDefaut, "54.xcxyd.xml")), File.ReadAllText(strGraphique))
                        ' The reset left the serial-number flag set.
                        Assert.Equal("True", ini.LireINI("GENERAL", "CHGT_NUMERO_SERIE", "False"))

                        ' The next start makes the bars' layouts again, and once only.
                        File.WriteAllText(strBarres, "<Barres/>")
                        ' A start that does nothing but open and close the main window.
                        Essayer(inst, Sub(m) Exit Sub, Function(f) False)
                        Assert.NotEqual("<Barres/>", File.ReadAllText(strBarres))
                        ' After that start, both flags are back to False, so the layout is made
                        ' again only once.
                        Assert.Equal("False", ini.LireINI("GENERAL", "CHGT_NUMERO_SERIE", "False"))
                        Assert.Equal("False", ini.LireINI("GENERAL", "GenererBarManadgerXML", "False"))
                    Finally
                        ' The read-only attribute is cleared before the copy, so the default file
                        ' can overwrite it, whatever the test's outcome.
                        File.SetAttributes(strGraphique, FileAttributes.Normal)
                        File.Copy(Path.Combine(strDefaut, "54.xcxyd.xml"), strGraphique, True)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TachesPlanifiees_ModificationQuiNeSEnregistrePas_GardeLaTacheExistante()
        Installation.SurLeFilDeLInterface(
            Sub()
                ' Profiles and the scheduler folder are set up as in the other scheduled-task
                ' tests.
                Using inst As New Installation(blnGestionDesProfils:=True)
                    Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(inst.Racine, "share"))
                    Dim intFiches As Integer
                    Try
                        ' A backup task created, then modified: disabled, with its day count cleared,
                        ' which the save refuses.
                        Dim r As Repondeur = Essayer(inst,
                            Sub(m) m.bbiMainMenuUtilitairesCreationBatch.PerformClick(),
                            Function(f)
                                If TypeOf f Is FormGestionTachesPlanifiees Then
                                    Dim frm As FormGestionTachesPlanifiees = DirectCast(f, FormGestionTachesPlanifiees)
                                    frm.sbNouveau.PerformClick()
                                    frm.GridView1.FocusedRowHandle = frm.GridView1.LocateByValue("Nom", "TurboSEv2 SAUVEGARDE")
                                    frm.sbModifier.PerformClick()
                                    frm.sbOK.PerformClick()
                                    Return True
                                End If
                                If TypeOf f Is FormAjoutModificationTachesPlanifiees Then
                                    Dim frm As FormAjoutModificationTachesPlanifiees = DirectCast(f, FormAjoutModificationTachesPlanifiees)
                                    intFiches += 1
                                    If intFiches = 1 Then
                                        frm.cboAction.SelectedIndex = 5
                                        frm.txtIntituleTache.Text = "SAUVEGARDE"
                                    Else
                                        ' Disabled, repeated each day, but with an empty day
                                        ' count. This is the input that the save turns down.
                                        frm.chkTacheActivee.Checked = False
                                        frm.chkChaqueJour.Checked = True
                                        frm.txtNombreJoursRepetition.Text = ""
                                    End If
                                    frm.btnEnregistrer.PerformClick()
                                    ' If the refused save left the sheet open, it is cancelled, so
                                    ' control returns to the management window.
                                    If frm.DialogResult = DialogResult.None Then frm.DialogResult = DialogResult.Cancel
                                    Return True
                                End If
                                Return RepondreCompteWindows(f)
                            End Function)

                        ' Two sheets were opened: the creation and the refused modification.
                        Assert.Equal(2, intFiches)
                        ' Any message may match, so the other messages from the run do not affect
                        ' this check.
                        Assert.Contains(r.Messages, Function(m) m.StartsWith("Erreur lors de l'enregistrement de la tâche dans le planificateur"))
                        Using ts As New Microsoft.Win32.TaskScheduler.TaskService
                            ' The task created first is still in the scheduler after the failed
                            ' modification.
                            Assert.NotNull(ts.FindTask("TurboSEv2 SAUVEGARDE"))
                        End Using
                    Finally
                        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
                    End Try
                End Using
            End Sub)
    End Sub

End Class
