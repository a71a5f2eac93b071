''' <summary>
''' Sets up and launches the backup tool. It works out the data folder, the manual and automatic
''' backup folders and the profile from the XML configuration, an INI file next to the executable
''' and the command-line arguments. It then either runs a dialog-driven menu or, when arguments are
''' given, runs a backup directly. Main fills the public fields before any form it opens is shown.
''' The automatic path prunes old archives through GestionDuNBDeSauvegardeAuto before the waiting
''' form appears. VerificationFichierSauvegarde tells whether a file ends with the backup code
''' string.
''' </summary>
Module LanceurSauvegarde
    Public gstrCheminRepertoireSauvegarde As String
    Public gstrCheminRepertoireSauvegardeAuto As String
    Public gstrProfil As String = ""
    Public gstrCheminRepertoireDonnees As String
    Public gstrNomFichierSauvegarde As String
    Public Const CODE_SAUVEGARDE_SE As String = "Sauvegarde Suite Entreprise"
    ''' <summary>
    ''' Expected backup file names, upper case, each stored with False. ListDictionary.Add throws on
    ''' a duplicate key, so each name can be added only once per run of Main.
    ''' </summary>
    Public ListeFichiersNormalementPresentDansLaSauvegarde As New Collections.Specialized.ListDictionary
    ''' <summary>
    ''' Singleton instance; Main deserializes the local and, optionally, the shared configuration
    ''' into this same object.
    ''' </summary>
    Public ConfigXMLSe As CONFIG_SE = CONFIG_SE.getInstance
    Public gstrNomFichierConfigXMLPartage As String = ""
    Public DefautLookAndFeelSauvegarde As DevExpress.LookAndFeel.UserLookAndFeel

    ''' <summary>
    ''' Arguments: (0) = "1" selects backup mode; (1) = "0" opens the backup form, any other value
    ''' runs an automatic backup; (2) is the profile name. With no arguments the interactive menu
    ''' runs instead. Exceptions raised inside are caught at the end and shown only outside
    ''' automatic mode.
    ''' </summary>
    Public Sub Main(Optional ByVal strArguments As String() = Nothing)
        Dim strFichierINI As String = System.IO.Path.Combine(Application.StartupPath, "RalreRex.ini")

        Dim booModeAuto As Boolean = False
        ' Becomes False when the local configuration file is missing or fails to deserialize; the
        ' data folder then gets the "-1" marker, which forces the fallback branch below.
        Dim ConfigXMLLoageSuccess As Boolean = True
        ' AFFICHAGE DU LOGO STYLEE
        gestionLogo()

        Dim frmAccueil As New FormAccueilJalmeRauve2009
        DefautLookAndFeelSauvegarde = FormAccueilJalmeRauve2009.DefaultLookAndFeel1.LookAndFeel

        Try
            ' CHARGEMENT CONFIGURATION XML NON 
            If System.IO.File.Exists(ConfigXMLSe.FichierConfig) AndAlso ConfigXMLSe.Deserialize(Nothing, True) Then
                ' Shared configuration: only when PARTAGE_CONFIG decrypts to "oui" and CONFIG_PATH
                ' names an existing file that deserializes does that file become FichierConfig.
                ' Its name is also kept in gstrNomFichierConfigXMLPartage. Otherwise the local
                ' file stays in use.
                If Not IsNothing(ConfigXMLSe.PARTAGE_CONFIG) Then
                    If Not IsNothing(ConfigXMLSe.CONFIG_PATH) Then
                        If TurboDLL.General.DeCrypter(ConfigXMLSe.PARTAGE_CONFIG) = "oui" Then
                            ' The path is copied before the second Deserialize, so the value
                            ' stored is the one read from the local file even if loading the
                            ' shared file changes CONFIG_PATH.
                            Dim strNomFichierConfig As String = ConfigXMLSe.CONFIG_PATH
                            If System.IO.File.Exists(ConfigXMLSe.CONFIG_PATH) AndAlso ConfigXMLSe.Deserialize(ConfigXMLSe.CONFIG_PATH, False) Then
                                ConfigXMLSe.FichierConfig = strNomFichierConfig
                                gstrNomFichierConfigXMLPartage = strNomFichierConfig
                            End If
                        End If
                    End If
                End If
            Else
                ConfigXMLLoageSuccess = False
            End If
            ' Profile comes from the third argument. A blank or missing value becomes "-1", which
            ' later selects the _DEFAULT_ profile and keeps the profile out of the file name.
            If strArguments.Length >= 3 Then
                If Trim(strArguments(2)) <> "" Then
                    gstrProfil = strArguments(2)
                Else
                    gstrProfil = "-1"
                End If
            Else
                gstrProfil = "-1"
            End If

            If System.IO.File.Exists(strFichierINI) Then
                Dim GestionIni As New GestionDesFichiersIni.GestionFichierIni(strFichierINI)
                Dim strRepertoireDonnees As String

                If ConfigXMLLoageSuccess Then
                    ' lecture du fichier Ini
                    ' Lecture du profil % à l'utilisateur
                    If Trim(gstrProfil) = "" OrElse Trim(gstrProfil) = "-1" Then
                        ' The default profile's data folder is used for "-1". A named profile
                        ' instead uses its own folder and is written back to the INI under
                        ' GENERAL/Profil.
                        strRepertoireDonnees = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
                    Else
                        strRepertoireDonnees = ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(gstrProfil)).CHEMINDONNEES
                        GestionIni.EcrireINI("GENERAL", "Profil", gstrProfil)
                    End If
                Else
                    ' "-1" is a marker, not a path; the Exists test below rejects it and falls
                    ' back.
                    strRepertoireDonnees = "-1"
                End If

                ' Both backup paths treat "-1" and an empty string as not set.
                gstrCheminRepertoireSauvegarde = GestionIni.LireINI("SAUVEGARDE", "CheminSauvegarde")
                gstrCheminRepertoireSauvegardeAuto = GestionIni.LireINI("GENERAL", "CheminSauvegardeAuto")

                ' Controle du chemin, on supprimer le "\" eventuel a la fin de celui ci
                If strRepertoireDonnees.EndsWith("\") Then
                    ' Removes one trailing backslash, e.g. "D:\Donnees\" becomes "D:\Donnees", so
                    ' the "-1" test and later path building see a uniform form.
                    strRepertoireDonnees = strRepertoireDonnees.Substring(0, strRepertoireDonnees.Length - 1)
                End If
                '
                If strRepertoireDonnees <> "-1" AndAlso System.IO.Directory.Exists(strRepertoireDonnees) Then
                    '
                    gstrCheminRepertoireDonnees = strRepertoireDonnees
                    '
                    If gstrCheminRepertoireSauvegarde = "-1" OrElse gstrCheminRepertoireSauvegarde = "" _
                    OrElse Not System.IO.Directory.Exists(gstrCheminRepertoireSauvegarde) Then
                        ' A missing or unset manual backup folder falls back to the executable's
                        ' folder.
                        gstrCheminRepertoireSauvegarde = Application.StartupPath
                    End If
                    ' 
                    If gstrCheminRepertoireSauvegardeAuto <> "-1" _
                    AndAlso gstrCheminRepertoireSauvegardeAuto <> "" _
                    AndAlso System.IO.Directory.Exists(gstrCheminRepertoireSauvegardeAuto) Then
                        ' Automatic mode needs the auto backup folder to be set and to exist;
                        ' every other branch leaves it False.
                        booModeAuto = True
                    Else
                        booModeAuto = False
                    End If

                Else
                    'Situation pour les cas de v2 en cours d'update ou rollbackv3
                    If System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "Donnees")) Then
                        ' Both fallback branches first try SAUVEGARDE/RepertoireDonnees from the
                        ' INI. They differ only in the last resort: the "Donnees" subfolder when
                        ' it exists, otherwise the startup folder.
                        Dim strRepertoire As String
                        strRepertoire = GestionIni.LireINI("SAUVEGARDE", "RepertoireDonnees")
                        If FileIO.FileSystem.DirectoryExists(strRepertoire) Then
                            gstrCheminRepertoireDonnees = strRepertoire
                        Else
                            gstrCheminRepertoireDonnees = System.IO.Path.Combine(Application.StartupPath, "Donnees")
                        End If
                    Else
                        Dim strRepertoire As String
                        strRepertoire = GestionIni.LireINI("SAUVEGARDE", "RepertoireDonnees")
                        If FileIO.FileSystem.DirectoryExists(strRepertoire) Then
                            gstrCheminRepertoireDonnees = strRepertoire
                        Else
                            gstrCheminRepertoireDonnees = Application.StartupPath
                        End If
                    End If
                    booModeAuto = False
                End If
            Else
                ' Without the INI, the paths stay Nothing. Directory.Exists returns False for
                ' Nothing, so the block below assigns them.
                booModeAuto = False
            End If

            ' si ecrasement, on force la valeur par ceux de la 2009
            If booModeAuto = False Then
                ' Outside automatic mode, both folders are checked again and replaced by existing
                ' ones. In automatic mode, the checks above have already ensured both exist.
                If Not System.IO.Directory.Exists(gstrCheminRepertoireDonnees) Then
                    If System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "Donnees")) Then
                        gstrCheminRepertoireDonnees = System.IO.Path.Combine(Application.StartupPath, "Donnees")
                    Else
                        gstrCheminRepertoireDonnees = Application.StartupPath
                    End If
                End If
                If Not System.IO.Directory.Exists(gstrCheminRepertoireSauvegarde) Then
                    gstrCheminRepertoireSauvegarde = Application.StartupPath
                End If

            End If

            ' File name is the code, then the profile followed by a space only when the profile is
            ' not "-1" and arguments (0) and (1) are both "1". Otherwise only a space follows. For
            ' example, profile Paris gives "Sauvegarde Suite Entreprise Paris dd-MM-yyyy".
            gstrNomFichierSauvegarde = CODE_SAUVEGARDE_SE
            If gstrProfil <> "-1" Then
                If strArguments.Length >= 2 Then
                    If strArguments(0) = "1" Then
                        If strArguments(1) = "1" Then
                            gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & " " & gstrProfil & " "
                        Else
                            gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & " "
                        End If
                    Else
                        gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & " "
                    End If
                Else
                    gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & " "
                End If
            Else
                gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & " "
            End If

            ' The date is built from day, month and four-digit year, joined with dashes.
            gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & Format(Today, "dd") & "-" & Format(Today, "MM") & "-" & Format(Today, "yyyy")

            ' Every name starts as False; the list holds the configuration files and the ACCDB
            ' databases.
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("RALREREX.INI", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("CONFIG.XML", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("CONFIGPARTAGE.XML", False)
            ' SE v2 
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_PAYSDEVISE.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_COFACERATING.ACCDB", False)

            ' Fichiers semelles
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_CONNEXION.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_VIRW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_VIRINTW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_PREW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_RELW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_SOCW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_ETEW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_PTFW.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_RELLCRW.ACCDB", False)
            ' SEPA
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_SEPA_CT.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_SEPA_DD.ACCDB", False)
            ' 27/09/2013 ajout SEPA DD Inter B2B
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_SEPA_DD_B2B.ACCDB", False)

            ' 19/08/10 - WINDEV Traçabilité
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_LOGW.ACCDB", False)

            ' version 2.1.39
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_TSS.ACCDB", False)

            ' 2.4.2 : Mandats
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_MANDATS.ACCDB", False)

            '3.0 SMR
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_SMR.ACCDB", False)
            ListeFichiersNormalementPresentDansLaSauvegarde.Add("SE_PJ_SMR.ACCDB", False)

            '
            If strArguments.Length = 0 Then
' Retry from any sub-form jumps back here and shows the same home dialog again, so the user can
' choose another action.
lblAccueil:
                frmAccueil.ShowDialog()
                Select Case frmAccueil.DialogResult
                    Case DialogResult.OK
                        ' The home form's Tag selects the action: 0 backup, 1 restore from a
                        ' restore point, 2 manual restore.
                        Select Case CInt(frmAccueil.Tag)
                            Case 0
                                Dim FormSauvegarde As Form = New FormSauvegardeJalmeRauve2009
                                FormSauvegarde.ShowDialog()
                                Select Case FormSauvegarde.DialogResult
                                    Case DialogResult.OK
                                        Dim FormAttente As New FormSauvegardeAttenteUtilisateur(False)
                                        FormAttente.ShowDialog()
                                    ' Cancel in a sub-form ends the whole process at once with
                                    ' End, so nothing after it in Main runs.
                                    Case DialogResult.Cancel
                                        End
                                    Case DialogResult.Retry
                                        GoTo lblAccueil
                                End Select
                            Case 1
                                Dim FormRestaurationPointDeRestauration As New FormRestaurationPointDeRestauration
                                FormRestaurationPointDeRestauration.ShowDialog()
                                Select Case FormRestaurationPointDeRestauration.DialogResult
                                    Case DialogResult.OK
                                        Dim FormAttente As New FormRestaurationAttenteUtilisateur
                                        FormAttente.ShowDialog()
                                    Case DialogResult.Cancel
                                        End
                                    Case DialogResult.Retry
                                        GoTo lblAccueil
                                End Select
                            Case 2
                                Dim FormRestaurationPointDeRestauration As New FormRestaurationManuelleJalmeRauve2009
                                FormRestaurationPointDeRestauration.ShowDialog()
                                Select Case FormRestaurationPointDeRestauration.DialogResult
                                    Case DialogResult.OK
                                        Dim FormAttente As New FormRestaurationAttenteUtilisateur
                                        FormAttente.ShowDialog()
                                    Case DialogResult.Cancel
                                        End
                                    ' Abort does nothing, so Main simply returns.
                                    Case DialogResult.Abort

                                    Case DialogResult.Retry
                                        GoTo lblAccueil
                                End Select
                        End Select
                    ' Cancelling the home dialog leaves Main without any action.
                    Case DialogResult.Cancel

                End Select
            Else ' MODE ARGUMENTS
                ' Only a first argument of "1" with a second argument does anything. "0" opens the
                ' backup form. Any other value backs up only in automatic mode and silently does
                ' nothing otherwise.
                If strArguments.Length >= 1 Then
                    If strArguments(0) = "1" Then
                        If strArguments.Length >= 2 Then
                            Select Case strArguments(1)
                                Case "0"
                                    Dim FormSauvegarde As New FormSauvegardeJalmeRauve2009
                                    FormSauvegarde.ShowDialog()
                                Case Else
                                    If booModeAuto Then
                                        ' ".zip" is appended only on this path, which matches the
                                        ' pattern that GestionDuNBDeSauvegardeAuto scans for.
                                        gstrNomFichierSauvegarde = gstrNomFichierSauvegarde & ".zip"
                                        ' Check + suppression des backups auto inutiles
                                        GestionDuNBDeSauvegardeAuto()
                                        ' Pruning has already run by the time this waiting form
                                        ' opens; True marks the automatic run, while the menu
                                        ' passes False.
                                        Dim FormAttente As New FormSauvegardeAttenteUtilisateur(True)
                                        FormAttente.ShowDialog()
                                        FormAttente.Dispose()
                                    End If
                            End Select
                        End If
                    End If
                End If
            End If

        Catch exp As Exception
            ' 25/02/2008
            If Not booModeAuto Then
                ' The message is suppressed in automatic mode, so an unattended run never blocks
                ' on a dialog.
                DevExpress.XtraEditors.XtraMessageBox.Show("Une erreur inconnue s'est produit. Détail : " & vbCrLf & vbCrLf & vbTab & exp.Message, "JalmeRauvegarde", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Keeps at most seven archives per profile key in the auto backup folder, the newest by last
    ''' write time, and deletes the rest. It builds an in-memory table of the archives, sorts it and
    ''' counts rows within each key.
    ''' </summary>
    Private Sub GestionDuNBDeSauvegardeAuto()
        Dim TableBackup = New DataTable
        Dim column As DataColumn
        Dim Ligne As DataRow
        Dim Vue As DataView


        For i As Integer = 0 To 2
            column = New DataColumn()
            Select Case i
                Case 0
                    column.DataType = System.Type.GetType("System.String")
                    column.ColumnName = "NOM_FICHIER"
                Case 1
                    column.DataType = System.Type.GetType("System.DateTime")
                    column.ColumnName = "DATE"
                    column.Caption = "DATE"
                Case 2
                    column.DataType = System.Type.GetType("System.String")
                    column.ColumnName = "PROFIL"

            End Select

            TableBackup.Columns.Add(column)
        Next

        ' The view wraps a copy of the empty table. Rows are created and added through Vue.Table,
        ' so they appear in the view that is sorted below.
        Vue = New DataView(TableBackup.Copy)

        Dim nomFichierSauvegarde As String
        Dim tabFichierSauvegarde() As String

        ' The pattern matches the names Main builds for automatic backups, code followed by
        ' ".zip".
        For Each nomFichierSauvegarde In System.IO.Directory.GetFiles(gstrCheminRepertoireSauvegardeAuto, "Sauvegarde Suite Entreprise*.zip")
            tabFichierSauvegarde = System.IO.Path.GetFileNameWithoutExtension(nomFichierSauvegarde).Split(Char.Parse(" "))
            Ligne = Vue.Table.NewRow
            Ligne("NOM_FICHIER") = nomFichierSauvegarde
            Ligne("DATE") = System.IO.File.GetLastWriteTime(nomFichierSauvegarde)
            ' The key joins the words from index 2 up to the second-to-last, and the last word is
            ' the date. "Sauvegarde Suite Entreprise Paris dd-MM-yyyy" gives "Entreprise Paris";
            ' without a profile it gives "Entreprise". Only names of three words or fewer get
            ' "NO".
            If tabFichierSauvegarde.Length > 3 Then
                Dim Nom As String = ""
                For i As Integer = 2 To tabFichierSauvegarde.Length - 2
                    Nom = Nom & CStr(tabFichierSauvegarde.GetValue(i)) & " "
                Next
                ' Drops the trailing space added by the loop.
                Nom = Left(Nom, Nom.Length - 1)
                Ligne("PROFIL") = Nom

            Else
                Ligne("PROFIL") = "NO"
            End If

            Vue.Table.Rows.Add(Ligne)

        Next

        ' Tri par Date descendant avec la date la plus recente en haut "z-a"
        Vue.Sort = "PROFIL, DATE DESC"
        ' Sorting by PROFIL then DATE DESC puts each key's archives together, newest first. The
        ' first row gets a counter of 1 whatever this start value compares to, since the counter
        ' starts at 0.
        Dim LastProfil As String = "*-1*"
        Dim Compteur As Integer = 0
        For j As Integer = 0 To Vue.Count - 1
            ' The comparison ignores case, so keys that differ only in case share one counter.
            If StrComp(Vue.Item(j).Item("PROFIL"), LastProfil, CompareMethod.Text) <> 0 Then
                Compteur = 1
            Else
                Compteur = Compteur + 1
            End If

            ' The eighth and later rows of a key are the oldest. With nine archives for one key,
            ' the two oldest are deleted.
            If Compteur > 7 Then
                If System.IO.File.Exists(Vue.Item(j).Item("NOM_FICHIER")) Then
                    System.IO.File.Delete(Vue.Item(j).Item("NOM_FICHIER"))
                End If
            End If
            ' Remembered so the next row can tell whether it starts a new key.
            LastProfil = Vue.Item(j).Item("PROFIL")

            ' Truc qui marche impeccablement bien - Très bien commenté - Ne pas toucher... ou faut un bon Café
        Next

    End Sub

    ''' <summary>
    ''' Returns True only if the file ends with the backup code, compared without regard to case. A
    ''' file that cannot be opened for reading, or is shorter than the code, raises an error and
    ''' returns False.
    ''' </summary>
    Public Function VerificationFichierSauvegarde(ByVal strFichier As String) As Boolean
        Dim fs As IO.FileStream = Nothing
        Dim sr As IO.StreamReader = Nothing
        Try
            fs = New IO.FileStream(strFichier, IO.FileMode.Open, IO.FileAccess.Read)
            sr = New IO.StreamReader(fs)
            ' Regarder si c'est un fichier de JalmeRauvegarde (> v2003) 
            Dim tabCodeSauvegarde(CODE_SAUVEGARDE_SE.Length - 1) As Char

            ' Seeks the base stream to the last N bytes, N being the code's length, before the
            ' reader has buffered anything. ReadBlock then decodes those bytes into the char
            ' array.
            sr.BaseStream.Position = sr.BaseStream.Length - CODE_SAUVEGARDE_SE.Length
            sr.ReadBlock(tabCodeSauvegarde, 0, tabCodeSauvegarde.Length)
            Dim strCodeSauvegarde As String = New String(tabCodeSauvegarde)

            sr.Close()
            sr = Nothing
            fs.Close()
            fs = Nothing
            ' 
            If StrComp(strCodeSauvegarde, CODE_SAUVEGARDE_SE, CompareMethod.Text) = 0 Then
                Return True
            Else  '	Il n'a pas été crée avec winrar

                Return False ' v2003
            End If
        Catch tmpExp As Exception
            ' Any failure to open, seek or read counts as not a backup file.
            Return False
        Finally
            ' On the normal path both objects were already closed and set to Nothing, so these
            ' only close them after an exception.
            If sr IsNot Nothing Then sr.Close()
            If fs IsNot Nothing Then fs.Close()
        End Try


    End Function
End Module
