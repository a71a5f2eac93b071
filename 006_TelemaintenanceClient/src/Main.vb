' Runs a remote-maintenance client that packs local Access bases into a zip archive for sending,
' or unpacks a returned archive over them, after a serial-number subscription check. Main loads
' the XML configuration, then loops through a home dialog and a send or receive dialog chain.
' Module-level fields hold state that the forms and these helpers share: the log path, the INI
' path, the chosen direction, the base-name lists and three single-instance display-data objects.
' Before a send, Sauvegarde_bases copies the listed bases to .bak files, and Restaurer_Bases moves
' them back. Compactage_Bases decrypts each listed base into a temporary folder before zipping it,
' and reports progress through the send form's background worker.
Imports System.Security.Cryptography
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text
Imports DevExpress.XtraEditors

Imports TelemaintenanceClient.FrmReception
Imports TelemaintenanceClient.FrmEnvoi
Imports TelemaintenanceClient.FrmSelectionModule


''' <summary>
''' Module fields are initialised in the order they are written, so a field can safely be built from
''' one declared above it.
''' </summary>
Module Main

    ''donnees générales
    Public LogCommunication As String
    ''' <summary>
    ''' Read from the INI file in Main, with a built-in default used when the key is absent.
    ''' </summary>
    Public ServeurWeb As String

    'Variables pour les modules concernés par la télémaintenance
    Public CocheReleve, CocheEffet, CochePrelevement, CocheVirement As Boolean
    Public CocheVirementEuro, CocheTeletransmission As Boolean
    ''' <summary>
    ''' Taken from the configuration's NUM_SERIE in Main and checked before any dialog is shown.
    ''' </summary>
    Public Num_serie As String
    Public Const ProcessGE As String = "Suite Entreprise"

    ''' <summary>
    ''' Frm_Envoi must be created before Compactage_Bases runs, because that function reports
    ''' progress through Frm_Envoi.bgwEnvoi.
    ''' </summary>
    Public Frm_Reception As FrmReception
    Public Frm_Envoi As FrmEnvoi
    'Variables à supprimer quand on passe aux gestion de la télécollecte avec mot de passe
    Public AES_Debut_Cle As String = "CLE_AES_DEBUT_A_REMPLACER__"
    ''' <summary>
    ''' The IV is the UTF-8 bytes of the literal; any IV passed to EncryptOrDecryptFile must match
    ''' the Rijndael block size, or CreateEncryptor and CreateDecryptor throw.
    ''' </summary>
    Public AES_IV() As Byte = (New System.Text.UTF8Encoding).GetBytes("VECTEUR_INIT_16B")

    'Si BaseTSS=True alors on envoi la base TSS sur le serveur
    Public blnEnvoyerBaseTSS As Boolean = False
    ''' <summary>
    ''' Main compares this with "Envoi" after the home dialog closes; any other value, including the
    ''' empty default, takes the reception path.
    ''' </summary>
    Public Module_Selectionne As String = ""

    'Bases par type de module
    Public TousModules As Boolean = True

    'Liste des bases amenées à changer pendant une intervention
    Public strListeBases As String = "SE_CONNEXION.accdb, SE_cofacerating.accdb, SE_ETEW.accdb, SE_BPEURO.accdb, SE_PaysDevise.accdb, SE_PreW.accdb, SE_PtfW.accdb, SE_RELLCRW.accdb, SE_RelW.accdb, SE_SEPA_CT.accdb, SE_SEPA_DD.accdb, SE_SOCW.accdb, SE_VIRINTW.accdb, SE_VirW.accdb, SE_LOGw.accdb, SE_SEPA_DD_B2B.accdb"
    ''' <summary>
    ''' This depends on strListeBases being declared above it. The missing space after the comma
    ''' does not matter, because names are matched by substring search.
    ''' </summary>
    Public strListeBasesAvecTSS As String = strListeBases & ",SE_TSS.accdb"

    ''' <summary>
    ''' Ensemble de variables utilisées pour afficher les données utilisateur dans la fenêtre de réception
    ''' </summary>
    ''' <remarks>Un seul jeu de données possible car l'utilisateur ne peut ouvrir qu'une seule fenêtre de réception</remarks>
    Public clsDonneesUtilisateurReception As clsDonneesAAfficherReception = clsDonneesAAfficherReception.getInstance
    ''' <summary>
    ''' Ensemble de variables utilisées pour afficher les données utilisateur dans la fenêtre d'envoi
    ''' </summary>
    ''' <remarks>Un seul jeu de données possible car l'utilisateur ne peut ouvrir qu'une seule fenêtre d'envoi</remarks>
    Public clsDonneesUtilisateurEnvoi As clsDonneesAAfficherEnvoi = clsDonneesAAfficherEnvoi.getInstance
    ''' <summary>
    ''' Ensemble de variables utilisées pour afficher les données utilisateur dans la fenêtres de sélection
    ''' </summary>
    ''' <remarks>Un seul jeu de données possible car l'utilisateur ne peut ouvrir qu'une seule fenêtres de sélection</remarks>
    Public clsDonneesUtilisateurSelection As clsDonneesAAfficherSelection = clsDonneesAAfficherSelection.getInstance
    Public GDefautLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' Variable globale du fichier de config en cours
    ''' </summary>
    Public GConfigXMLSe As CONFIG_SE = CONFIG_SE.getInstance

    ''' <summary>
    ''' The ANSI ("A") entry points are bound, so strings are marshalled as ANSI and non-ANSI
    ''' characters in paths or values may not round-trip.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Buffer capacity in characters, used by LireFichierINI for both the StringBuilder and the
    ''' nSize argument.
    ''' </summary>
    Const MAX_ENTRY As Integer = 32768

    ''' <summary>
    ''' EncryptOrDecryptFile creates a crypto stream only for these two values.
    ''' </summary>
    Enum CryptoAction
        'Action to take on the file in the EncryptOrDecryptFile procedure 
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum

    ''' <summary>
    ''' The startup sequence is: logo, paths, configuration (optionally redirected to a shared
    ''' network file), subscription check, then the dialog loop. The End statements terminate the
    ''' whole process at once, while Exit Sub simply returns from Main.
    ''' </summary>
    Public Sub Main()
        Dim Frm_Accueil As FrmAccueil
        Dim Frm_Selection As FrmSelectionModule
        Dim Frm_ReceptionAvert As FrmReceptionAvertissement
        Dim frm As New FormSkin
        Dim result As DialogResult
        Logo.gestionLogo()

        ' Both paths sit next to the executable; every helper below reads IniFile through
        ' LireFichierINI.
        LogCommunication = Application.StartupPath & "\Log_Telemaintenance.txt"
        IniFile = Application.StartupPath & "\bpeuro.ini"
        'lecture du fichier de configuration
        If IO.File.Exists(GConfigXMLSe.FichierConfig) AndAlso GConfigXMLSe.Deserialize(Nothing, True) Then
            'gestion du partage de config
            If Not IsNothing(GConfigXMLSe.PARTAGE_CONFIG) AndAlso Not IsNothing(GConfigXMLSe.CONFIG_PATH) AndAlso DeCrypter(GConfigXMLSe.PARTAGE_CONFIG) = "oui" Then
                ' The shared flag is stored encrypted and compared after DeCrypter. If the network
                ' file is missing or fails to load, an exception escapes Main.
                Dim sCheminFichierConfigOriginal As String = GConfigXMLSe.CONFIG_PATH
                If Not IO.File.Exists(GConfigXMLSe.CONFIG_PATH) Then
                    Throw New Exception("Le fichier de configuration en réseau (" & GConfigXMLSe.CONFIG_PATH & ") n'a pas été trouvé.")
                End If
                If Not GConfigXMLSe.Deserialize(GConfigXMLSe.CONFIG_PATH, False) Then
                    Throw New Exception("Le fichier de configuration en réseau (" & GConfigXMLSe.CONFIG_PATH & ") n'est conforme au format attendu.")
                End If
                ' After the network file has been checked, FichierConfig is pointed at the network
                ' path and loaded again with the same arguments used for the first, local load.
                GConfigXMLSe.FichierConfig = sCheminFichierConfigOriginal
                GConfigXMLSe.Deserialize(Nothing, True)
            End If
        End If

        'lecture du numéro de série
        Num_serie = GConfigXMLSe.NUM_SERIE
        'Controle de l'habilitation
        If Not Controle_Habilitation(Num_serie, 8) Then
            ' If Controle_Habilitation refuses the serial with code 8, the user sees this message
            ' and End stops the program before any dialog opens.
            XtraMessageBox.Show("Vous n'êtes pas abonné au service de télémaintenance.")
            End
        End If
        ServeurWeb = LireFichierINI(IniFile, "TELEMAINTENANCE", "ServeurWeb", "https://telemaintenance.example/se2/intervention/")

' Target of the Retry results below, which reopen the home dialog with fresh form instances.
Recommencer:
        Frm_Accueil = New FrmAccueil
        Frm_Accueil.ShowDialog()
        ' OK continues, Cancel terminates the process, and any other result just returns from
        ' Main.
        result = Frm_Accueil.DialogResult
        Select Case result
            Case DialogResult.OK
            Case DialogResult.Cancel
                End
            Case Else
                Exit Sub
        End Select
        ' Send chain: module selection, then the send form. Receive chain: a warning dialog, then
        ' the reception form. In both chains, Retry goes back to the home dialog and any other
        ' non-OK result ends the program.
        If Module_Selectionne = "Envoi" Then
            Frm_Selection = New FrmSelectionModule
            Frm_Selection.ShowDialog()
            result = Frm_Selection.DialogResult

            Select Case result
                Case DialogResult.OK
                    Frm_Envoi = New FrmEnvoi
                    Frm_Envoi.ShowDialog()
                Case DialogResult.Retry
                    GoTo Recommencer
                Case Else
                    End
            End Select
        Else
            Frm_ReceptionAvert = New FrmReceptionAvertissement
            Frm_ReceptionAvert.ShowDialog()
            result = Frm_ReceptionAvert.DialogResult

            Select Case result
                Case DialogResult.OK
                    Frm_Reception = New FrmReception
                    Frm_Reception.ShowDialog()
                Case DialogResult.Retry
                    GoTo Recommencer
                Case Else
                    End
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each call opens the log in append mode, writes one line and closes it again. With On Error
    ''' Resume Next, any failure (bad path, file locked) is silently ignored, so logging never
    ''' interrupts the caller.
    ''' </summary>
    Public Sub Ecrit_Log(ByRef Msg As String)
        'Procedure qui gère l'enregistrement du log de communications
        On Error Resume Next
        Dim FNum As Object
        ' FreeFile returns an unused file number; it is stored in an Object variable and passed
        ' straight to FileOpen, PrintLine and FileClose.
        FNum = FreeFile()
        FileOpen(FNum, LogCommunication, OpenMode.Append)
        PrintLine(FNum, Msg)
        FileClose(FNum)
    End Sub

    ''' <summary>
    ''' Builds Intervention\&lt;serial&gt;&lt;intervention&gt;.zip from the INI and config files
    ''' plus the listed bases of the current profile's data folder, and returns the archive path.
    ''' For example, serial "123" and intervention "45" give "12345.zip". A locked base makes it
    ''' return early; any error while zipping shows a message and ends the program.
    ''' </summary>
    Public Function Compactage_Bases(ByVal Num_serie As String, ByVal Numero_Intervention As String, ByRef ProgressBarEnCours As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim Nom_Archive As String
        Dim strBddPathDefaut As String
        Dim stream As IO.FileStream

        'Récupération du profil par défaut
        Dim NomProfil As String = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
        ' The profile name comes from the INI file and defaults to "_DEFAULT_". If
        ' RecupIndexProfils returns -1, the "_DEFAULT_" profile's data path is used, so the
        ' StartupPath\DONNEES\ value set next is always overwritten.
        Dim numprofil As Integer = GConfigXMLSe.RecupIndexProfils(NomProfil)

        strBddPathDefaut = Application.StartupPath & "\DONNEES\"
        ' Sauvegarde_bases and Restaurer_Bases resolve the folder with the same steps, so all
        ' three work on the same data folder.
        If numprofil <> -1 Then
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils(NomProfil)).CHEMINDONNEES
        Else
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
        End If
        If Microsoft.VisualBasic.Right(strBddPathDefaut, 1) <> "\" Then strBddPathDefaut = strBddPathDefaut & "\"


        Dim CheminIntervention As String = Application.StartupPath & "\Intervention"
        ' Any earlier archive with the same name is deleted first, so the zip always starts from
        ' an empty file.
        Nom_Archive = CheminIntervention & "\" & Num_serie & Numero_Intervention & ".zip"
        If Not Directory.Exists(CheminIntervention) Then Directory.CreateDirectory(CheminIntervention)

        'Efface l'archive si elle existe déjà
        If System.IO.File.Exists(Nom_Archive) Then System.IO.File.Delete(Nom_Archive)


        'Message d'info pour le client
        clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet = "Compression des données" & vbCrLf
        ' A progress value of -1 passes the shared display object to the send form without a
        ' percentage. The text property replaces its previous value rather than appending to it.
        Frm_Envoi.bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)

        'Créer un array pour chaque fichier avec le nom du fichier          
        Try
            Dim diai As New DirectoryInfo(strBddPathDefaut)
            Dim aFiles() As FileInfo
            'Obtient une référence sur chaque fichier *.accdb
            aFiles = diai.GetFiles("*.accdb")

            Dim oFile As System.IO.FileInfo
            ' Opening each .accdb read-write serves as a lock test: if any open throws, for
            ' example because another process holds the base, it is treated as in use and nothing
            ' is zipped.
            For Each oFile In aFiles
                ''on tente de verrouiller le fichier dans le cas où il serait en cours d'utilisation
                stream = New FileStream(oFile.FullName, System.IO.FileMode.Open)
                stream.Close()
            Next
        Catch ex As Exception
            ' At this point neither the archive nor the temporary folder has been created.
            XtraMessageBox.Show("Les bases sont en cours d'utilisation. La télémaintenance ne peut avoir lieu.")
            Return False
        End Try

        Try
            ' The progress bar is handed to Zip here, which should come before any
            ' ZipAjouterFichier call. Optional files are added only if they exist.
            Zip.InitZip(Nom_Archive, "", ProgressBarEnCours)

            'Envoi du fichier bpeuro.ini
            If System.IO.File.Exists(Application.StartupPath & "\bpeuro.ini") Then
                Zip.ZipAjouterFichier(Application.StartupPath & "\bpeuro.ini")
            End If
            'Envoi du fichier bp_etew.ini
            If System.IO.File.Exists(Application.StartupPath & "\bp_etew.ini") Then
                Zip.ZipAjouterFichier(Application.StartupPath & "\bp_etew.ini")
            End If
            'Envoi du fichier Trace.txt
            If System.IO.File.Exists(Application.StartupPath & "\trace.txt") Then
                Zip.ZipAjouterFichier(Application.StartupPath & "\trace.txt")
            End If
            'Envoi du fichier sev2erreur.log
            If System.IO.File.Exists(Application.StartupPath & "\sev2erreur.log") Then
                Zip.ZipAjouterFichier(Application.StartupPath & "\sev2erreur.log")
            End If
            'Envoi du fichier Config.XML
            If System.IO.File.Exists(Application.StartupPath & "\Config.XML") Then
                Zip.ZipAjouterFichier(Application.StartupPath & "\Config.XML")
            End If

            'Envoi des fichiers dont on a besoin ( en rapport avec les modules à la télémaintenance, effet, releve, ...)
            Dim lstrBases() As String = System.IO.Directory.GetFiles(strBddPathDefaut, "*.accdb")
            ' This local variable shadows the module field, so the module's list must be reached
            ' through the fully qualified name on the Else branch.
            Dim strListeBases As String
            If blnEnvoyerBaseTSS Then
                strListeBases = strListeBasesAvecTSS
            Else
                strListeBases = TelemaintenanceClient.Main.strListeBases
            End If

            Dim strBddPathTempo As String = IO.Path.Combine(Application.StartupPath, "Intervention\temp")
            If Not Directory.Exists(strBddPathTempo) Then
                Directory.CreateDirectory(strBddPathTempo)
            End If

            For Each File As String In lstrBases
                ' Matching is a case-insensitive substring test against the whole list. For
                ' example, a file named "VirW.accdb" also matches, because "SE_VIRW.ACCDB"
                ' contains "VIRW.ACCDB".
                If InStr(strListeBases.ToUpper, IO.Path.GetFileName(File).ToUpper) > 0 Then
                    ''on décrypte d'abord les bases, on la copie dans un répertoire tampon, on décrypte dedans, puis on la zip...
                    Dim fileDecrypted As String = IO.Path.Combine(strBddPathTempo, IO.Path.GetFileName(File))
                    ' The decrypted copy is written into Intervention\temp under the same file
                    ' name and then zipped, so the original base in the data folder is never
                    ' modified.
                    decrypterBase(File, fileDecrypted)
                    Zip.ZipAjouterFichier(fileDecrypted)
                End If
            Next
            ' The temporary decrypted copies are removed once all bases have been added.
            deleteDossier(strBddPathTempo)
        Catch ex As Exception
            ' On failure, the temporary folder is cleaned up before the message is shown and End
            ' terminates the program.
            Dim strDossierTempo As String = IO.Path.Combine(Application.StartupPath, "Intervention\temp")
            If Directory.Exists(strDossierTempo) Then deleteDossier(strDossierTempo)
            XtraMessageBox.Show(ex.Message)
            End
        End Try
        Return Nom_Archive
    End Function

    ''' <summary>
    ''' Extracts the returned archive into the folder named by the INI key
    ''' TELEMAINTENANCE/CheminDonnees (default StartupPath\DONNEES\), not the profile folder used
    ''' for sending. It returns False if a base is locked or extraction throws; a missing archive
    ''' ends the program.
    ''' </summary>
    Public Function Decompactage_Bases(ByVal Filename As String, ByRef ProgressBarEnCours As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Dim Nom_Archive As String
        Dim strBddPathDefaut As String
        Dim stream As IO.FileStream

        strBddPathDefaut = LireFichierINI(IniFile, "TELEMAINTENANCE", "CheminDonnees", Application.StartupPath & "\DONNEES\")
        If Microsoft.VisualBasic.Right(strBddPathDefaut, 1) <> "\" Then strBddPathDefaut = strBddPathDefaut & "\"

        Dim CheminIntervention As String = Application.StartupPath & "\Intervention"
        Nom_Archive = Filename

        If Not System.IO.File.Exists(Nom_Archive) Then
            XtraMessageBox.Show("Le fichier contenant les bases réparées ( " & Nom_Archive & ") est introuvable")
            End
        End If
        'Créer un array pour chaque fichier avec le nom du fichier          
        Try
            Dim diai As New DirectoryInfo(strBddPathDefaut)
            Dim aFiles() As FileInfo
            'Obtient une référence sur chaque fichier *.accdb
            aFiles = diai.GetFiles("*.accdb")

            Dim oFile As System.IO.FileInfo
            For Each oFile In aFiles
                ''on tente de verrouiller le fichier dans le cas où il serait en cours d'utilisation
                stream = New FileStream(oFile.FullName, System.IO.FileMode.Open)
                stream.Close()
            Next
        Catch ex As Exception
            XtraMessageBox.Show("Les bases sont en cours d'utilisation. La télémaintenance ne peut avoir lieu.")
            Return False
        End Try

        Try
            Zip.InitZip(Nom_Archive, "", ProgressBarEnCours)
            ' The result of ZipDecompresserFichier is returned as is. Exceptions are logged and
            ' turned into False.
            Return Zip.ZipDecompresserFichier(strBddPathDefaut)
        Catch ex As Exception
            Ecrit_Log("Problème lors de la décompression. " & vbCrLf & "Message d'erreur : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when at least one running process has this name. GetProcessesByName expects the
    ''' name without the .exe extension. Any exception counts as not found.
    ''' </summary>
    Function DetectionProcess(ByVal ProcessName As String) As Boolean
        Try
            Dim allProcess() As Process = System.Diagnostics.Process.GetProcessesByName(ProcessName)
            If allProcess.Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies every listed base in the profile's data folder to Intervention\&lt;name&gt;.bak,
    ''' replacing older backups. It only uses strListeBases, so SE_TSS.accdb is never backed up
    ''' here. The first failure triggers a rollback and returns False so that nothing is sent.
    ''' </summary>
    Public Function Sauvegarde_bases() As Boolean
        Dim strBddPathDefaut As String
        Dim strFiles As String()
        Dim strFichier2 As String
        Dim strCheminSauvegarde As String = Application.StartupPath & "\Intervention\"

        Dim NomProfil As String = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
        Dim numprofil As Integer = GConfigXMLSe.RecupIndexProfils(NomProfil)
        strBddPathDefaut = Application.StartupPath & "\DONNEES\"
        If numprofil <> -1 Then
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils(NomProfil)).CHEMINDONNEES
        Else
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
        End If
        If Microsoft.VisualBasic.Right(strBddPathDefaut, 1) <> "\" Then strBddPathDefaut = strBddPathDefaut & "\"

        strFiles = System.IO.Directory.GetFiles(strBddPathDefaut)

        For Each strFichier As String In strFiles
            Try
                ' The same substring rule as in Compactage_Bases decides which files count as
                ' bases.
                If InStr(strListeBases.ToUpper, IO.Path.GetFileName(strFichier).ToUpper) > 0 Then
                    If IO.File.Exists(strCheminSauvegarde & IO.Path.GetFileName(strFichier) & ".bak") Then
                        IO.File.Delete(strCheminSauvegarde & IO.Path.GetFileName(strFichier) & ".bak")
                    End If
                    IO.File.Copy(strFichier, strCheminSauvegarde & IO.Path.GetFileName(strFichier) & ".bak")
                End If
            Catch ex As Exception
                Ecrit_Log("Problème lors de la sauvegarde des bases." & vbCrLf & "Message d'erreur : " & ex.Message)
                ' Rollback: each .bak is moved back to the data folder, but only where no file of
                ' that name still exists there, so existing bases are never overwritten.
                Dim fileArray() As String = IO.Directory.GetFiles(strCheminSauvegarde, "*.bak")
                For Each nomfich2 As String In fileArray
                    ' Dropping the last four characters turns "SE_RelW.accdb.bak" into
                    ' "SE_RelW.accdb".
                    strFichier2 = Microsoft.VisualBasic.Left(IO.Path.GetFileName(nomfich2), IO.Path.GetFileName(nomfich2).Length - 4)
                    If Not IO.File.Exists(strBddPathDefaut & strFichier2) Then
                        IO.File.Move(nomfich2, strBddPathDefaut & strFichier2)
                    End If
                Next
                Return False 'Ne pas envoyer si probleme de sauvegarde
            End Try
        Next
        Return True
    End Function

    ''' <summary>
    ''' Puts every .bak file in Intervention back over the matching base in the profile's data
    ''' folder. Move removes the backup, so a second call finds nothing to restore. An error
    ''' part-way through leaves the bases handled so far restored, logs the error and returns False.
    ''' </summary>
    Public Function Restaurer_Bases() As Boolean

        Dim NomProfil As String = LireFichierINI(IniFile, "GENERAL", "Profil", "_DEFAULT_")
        Dim numprofil As Integer = GConfigXMLSe.RecupIndexProfils(NomProfil)
        Dim strBddPathDefaut As String = Application.StartupPath & "\DONNEES\"
        If numprofil <> -1 Then
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils(NomProfil)).CHEMINDONNEES
        Else
            strBddPathDefaut = GConfigXMLSe.PROFILSCollection(GConfigXMLSe.RecupIndexProfils("_DEFAULT_")).CHEMINDONNEES
        End If
        If Microsoft.VisualBasic.Right(strBddPathDefaut, 1) <> "\" Then strBddPathDefaut = strBddPathDefaut & "\"

        Dim strCheminSauvegarde As String = Application.StartupPath & "\Intervention\"
        Try
            Dim fileArray() As String = IO.Directory.GetFiles(strCheminSauvegarde, "*.bak")
            For Each nomfich2 As String In fileArray
                Dim strFichier2 As String = Microsoft.VisualBasic.Left(IO.Path.GetFileName(nomfich2), IO.Path.GetFileName(nomfich2).Length - 4) ' le nom fichier retire les 4 derniers caracteres ".bak"
                ' File.Move fails if the target exists, so the current base is deleted before the
                ' backup takes its place.
                If IO.File.Exists(strBddPathDefaut & strFichier2) Then IO.File.Delete(strBddPathDefaut & strFichier2)
                IO.File.Move(nomfich2, strBddPathDefaut & strFichier2)
            Next
            Return True
        Catch ex As Exception
            Ecrit_Log("Problème lors de la restauration des bases." & vbCrLf & "Message d'erreur : " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The Windows API already returns StrDefault when the file, section or key is missing. The
    ''' character count it returns is not used. A value longer than MAX_ENTRY-1 characters would be
    ''' cut short.
    ''' </summary>
    Public Function LireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, Optional ByVal StrDefault As String = "") As String
        Dim strValeurDefaut As String = StrDefault
        Try
            Dim lngNombreCaractères As Integer
            Dim StrValeur As New System.Text.StringBuilder(MAX_ENTRY)
            lngNombreCaractères = GetPrivateProfileString(Entete, Variable, strValeurDefaut, StrValeur, MAX_ENTRY, strCheminFichier)
            LireFichierINI = StrValeur.ToString
        Catch
            ' Only an exception during the call falls back to the default here.
            LireFichierINI = strValeurDefaut
        End Try
    End Function

    ''' <summary>
    ''' The API's success result is ignored, so a failed write is not reported to the caller.
    ''' </summary>
    Public Sub EcrireFichierINI(ByVal strCheminFichier As String, ByVal Entete As String, ByVal Variable As String, ByVal Valeur As String)
        Call WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)
    End Sub

    ''' <summary>
    ''' Each character is XORed with a key character and written as three decimal digits, so the
    ''' output is always three times the input length. For example, a XOR result of 7 is written as
    ''' "007".
    ''' </summary>
    Function Crypter(ByVal strPWD As String) As String
        Dim nChar As Integer
        Dim nKeyChar As Integer
        Dim lngI As Long
        Dim strKey As String
        Dim strX As String
        'Chaine de cryptage
        strKey = "CLE_XOR_A_REMPLACER"
        strX = ""
        'Crypter
        For lngI = 1 To Len(strPWD)
            nChar = Asc(Mid(strPWD, lngI, 1))
            ' Key position (lngI Mod keyLength)+1 means input character 1 uses key character 2,
            ' and the key wraps to character 1 whenever lngI is a multiple of the key length.
            ' DeCrypter uses the same indexing.
            nKeyChar = Asc(Mid(strKey, (lngI Mod Len(strKey)) + 1, 1))
            strX = strX & Format(Asc(Chr(nChar Xor nKeyChar)), "000")
        Next lngI
        'Renvoi du résultat
        Crypter = strX
    End Function

    ''' <summary>
    ''' Reverses Crypter: each three-digit group is turned back into a character code, then XORed
    ''' with the same key sequence. The input must consist only of three-digit groups, or CInt
    ''' throws.
    ''' </summary>
    Function DeCrypter(ByVal strPWD As String) As String
        Dim nChar As Integer
        Dim nKeyChar As Integer
        Dim lngI As Long
        Dim strKey As String
        Dim strX As String
        Dim strTmp As String
        'Chaine de cryptage
        strKey = "CLE_XOR_A_REMPLACER"
        strTmp = ""
        strX = ""
        'Decrypter
        For lngI = 1 To Len(strPWD) Step 3
            ' For example, "007" becomes Chr(7) before the XOR pass below.
            strTmp = strTmp & Chr(CInt(Mid$(strPWD, lngI, 3)))
        Next lngI
        For lngI = 1 To Len(strTmp)
            nChar = Asc(Mid$(strTmp, lngI, 1))
            nKeyChar = Asc(Mid$(strKey, (lngI Mod Len(strKey)) + 1, 1))
            strX = strX & Chr(nChar Xor nKeyChar)
        Next lngI
        'Renvoi du résultat
        DeCrypter = strX
    End Function

    ''' <summary>
    ''' Writes a decrypted, compacted Jet 4.0 copy of the base. The fifth argument is the source
    ''' connect string carrying the base password; the destination gets an empty password. Returns
    ''' False and logs on any failure.
    ''' </summary>
    Public Function decrypterBase(ByVal strBaseInput As String, ByVal strBaseOutput As String) As Boolean
        Try
            ' CompactDatabase refuses to write to an existing destination, so any old output file
            ' is removed first.
            If IO.File.Exists(strBaseOutput) Then IO.File.Delete(strBaseOutput)
            Dim engine As New Access.Dao.DBEngine()
            engine.CompactDatabase(strBaseInput, strBaseOutput, ";LANGID=0x0409;CP=1252;COUNTRY=0;pwd=", Access.Dao.DatabaseTypeEnum.dbVersion40 Or Access.Dao.DatabaseTypeEnum.dbDecrypt, ";pwd=" & TurboDLL.General.getBddPass)
            Return True
        Catch ex As Exception
            Ecrit_Log("Erreur lors du décryptage de la base " & strBaseInput & " : " & ex.Message & ex.StackTrace)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Compacts the base into strBaseOutput, passing the base password only as the source connect
    ''' string. No destination locale or options are given. Returns False and logs on failure.
    ''' </summary>
    Public Function crypterBase(ByVal strBaseInput As String, ByVal strBaseOutput As String) As Boolean
        Try
            If IO.File.Exists(strBaseOutput) Then IO.File.Delete(strBaseOutput)
            Dim engine As New Access.Dao.DBEngine()
            engine.CompactDatabase(strBaseInput, strBaseOutput, , , ";pwd=" & TurboDLL.General.getBddPass)
            Return True
        Catch ex As Exception
            Ecrit_Log("Erreur lors du cryptage de la base " & strBaseInput & " : " & ex.Message & ex.StackTrace)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' crypte ou décrypte un fichier en utilisant un algorithme AES
    ''' </summary>
    ''' <param name="strInputFile">Nom de la base d'entrée</param>
    ''' <param name="strOutputFile">Nom de la base de sortie</param>
    ''' <param name="bytKey">Clé AES pour retrouver les données</param>
    ''' <param name="bytIV">Vecteur d'initialisation AES (tableau de byte)</param>
    ''' <param name="Direction">Crypter ou décrypter</param>
    Public Function EncryptOrDecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String, ByVal bytKey() As Byte, ByVal bytIV() As Byte, ByVal Direction As CryptoAction) As Boolean
        ' Streams the input through a Rijndael encryptor or decryptor into a freshly truncated
        ' output file. Key and IV sizes must be ones that RijndaelManaged accepts, otherwise the
        ' Create call throws and the error is logged with False returned.
        Dim fsInput As System.IO.FileStream = Nothing
        Dim fsOutput As System.IO.FileStream = Nothing
        Try
            ' on efface si la base de sortie existe
            If System.IO.File.Exists(strOutputFile) Then System.IO.File.Delete(strOutputFile)

            ' ouvre les deux bases (entrée et sortie)
            fsInput = New System.IO.FileStream(strInputFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            fsOutput = New System.IO.FileStream(strOutputFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)
            ' OpenOrCreate does not truncate the file, so SetLength(0) ensures no old bytes remain
            ' after the new content.
            fsOutput.SetLength(0) 'make sure fsOutput is empty
            'déclare les variables pour le cryptage
            Dim bytBuffer(4096) As Byte 'holds a block of data while Writing
            Dim lngBytesProcessed As Long = 0
            Dim lngFileLength As Long = fsInput.Length
            Dim intBytesInCurrentBlock As Integer
            Dim csCryptoStream As CryptoStream = Nothing
            ' Default Rijndael settings apply (CBC mode, PKCS7 padding), so an encrypted file is
            ' padded up to a whole 16-byte block.
            Dim AlgoCryptage As New RijndaelManaged()
            ' essaie de crypter ou décrypter en fonction de la direction
            Select Case Direction
                Case CryptoAction.ActionEncrypt
                    csCryptoStream = New CryptoStream(fsOutput, _
                        AlgoCryptage.CreateEncryptor(bytKey, _
                        bytIV), CryptoStreamMode.Write)
                Case CryptoAction.ActionDecrypt
                    csCryptoStream = New CryptoStream(fsOutput, _
                        AlgoCryptage.CreateDecryptor(bytKey, _
                       bytIV), CryptoStreamMode.Write)
            End Select
            ' lit la base en entrée et la copie en cryptant (ou décryptant)
            While lngBytesProcessed < lngFileLength
                ' The loop stops once the byte count reaches the input length recorded at the
                ' start. Closing the CryptoStream afterwards writes the final padded block and
                ' also closes fsOutput; the Finally block closes both files again when an error
                ' interrupts the copy.
                intBytesInCurrentBlock = fsInput.Read(bytBuffer, 0, 4096)
                csCryptoStream.Write(bytBuffer, 0, intBytesInCurrentBlock)
                lngBytesProcessed = lngBytesProcessed + CLng(intBytesInCurrentBlock)
            End While
            'close everything
            csCryptoStream.Close()
            fsInput.Close()
            fsOutput.Close()
            Return True
        Catch ex As Exception
            Ecrit_Log("Erreur lors de l'encryptage/décryptage de " & strInputFile & " : " & ex.Message & ex.StackTrace)
            Return False
        Finally
            If fsInput IsNot Nothing Then fsInput.Close()
            If fsOutput IsNot Nothing Then fsOutput.Close()
        End Try
    End Function


    ''' <summary>
    ''' Copies the string's UTF-16 code units raw, two bytes per character. For example, "AB" gives
    ''' four bytes. An empty string yields an empty array.
    ''' </summary>
    Public Function GetBytes(ByVal str As String) As Byte()
        Dim bytes(str.Length * 2 - 1) As Byte
        System.Buffer.BlockCopy(str.ToCharArray(), 0, bytes, 0, bytes.Length)
        Return bytes
    End Function

    ''' <summary>
    ''' A file that does not exist counts as success. Only a failed Delete is logged and returns
    ''' False.
    ''' </summary>
    Public Function deleteFichier(ByVal strFichier As String) As Boolean
        Try
            If System.IO.File.Exists(strFichier) Then System.IO.File.Delete(strFichier)
            Return True
        Catch ex As Exception
            Ecrit_Log("Erreur lors de la suppression du fichier " & strFichier & " : " & ex.Message & ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes every file, including those in subfolders, one by one through deleteFichier, so the
    ''' log names the first file that blocks deletion. Then the folder tree itself is removed.
    ''' </summary>
    Public Function deleteDossier(ByVal strDossier As String) As Boolean
        Try
            Dim allFiles() As String
            Dim strFile As String
            ' A missing folder makes GetFiles throw, which is logged and returns False.
            allFiles = System.IO.Directory.GetFiles(strDossier, "*.*", System.IO.SearchOption.AllDirectories)
            For Each strFile In allFiles
                If Not deleteFichier(strFile) Then
                    Ecrit_Log("Impossible de supprimer le dossier " & strDossier & ", le fichier " & strFile & " ne peut être supprimé")
                    Return False
                End If
            Next
            IO.Directory.Delete(strDossier, True)
            Return True
        Catch ex As Exception
            Ecrit_Log("Erreur lors de la suppression du dossier " & strDossier & " : " & ex.Message & ex.StackTrace)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' The constructor is private and getInstance creates the object on first call, so every user
    ''' shares one object. The module field initialised from getInstance gives the reception form
    ''' and its workers the same display state.
    ''' </summary>
    Public Class clsDonneesAAfficherReception
        Private Shared instance As clsDonneesAAfficherReception
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Seul point d'entrée permettant de récupérer la seule instance possible
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherReception
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherReception
            End If
            Return instance
        End Function

        Private strTextLblMessage As String = ""
        Public Property TextLblMessage() As String
            Get
                Return strTextLblMessage
            End Get
            Set(ByVal value As String)
                strTextLblMessage = value
            End Set
        End Property

        Private strTextLblMessageFin As String = ""
        Public Property TextLblMessageFin() As String
            Get
                Return strTextLblMessageFin
            End Get
            Set(ByVal value As String)
                strTextLblMessageFin = value
            End Set
        End Property

        Private strTextLblTailleFichier As String = ""
        Public Property TextLblTailleFichier() As String
            Get
                Return strTextLblTailleFichier
            End Get
            Set(ByVal value As String)
                strTextLblTailleFichier = value
            End Set
        End Property

        Private blnMontrerProgressBar1 As Boolean = True
        Public Property MontrerProgressBar1() As Boolean
            Get
                Return blnMontrerProgressBar1
            End Get
            Set(ByVal value As Boolean)
                blnMontrerProgressBar1 = value
            End Set
        End Property

        Private blnMontrerLblTailleFichier As Boolean = True
        Public Property MontrerLblTailleFichier() As Boolean
            Get
                Return blnMontrerLblTailleFichier
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblTailleFichier = value
            End Set
        End Property

        Private blnGriserBtnTerminer As Boolean = True
        Public Property GriserBtnTerminer() As Boolean
            Get
                Return blnGriserBtnTerminer
            End Get
            Set(ByVal value As Boolean)
                blnGriserBtnTerminer = value
            End Set
        End Property

        Private blnMontrerPictureBox3 As Boolean = True
        Public Property MontrerPictureBox3() As Boolean
            Get
                Return blnMontrerPictureBox3
            End Get
            Set(ByVal value As Boolean)
                blnMontrerPictureBox3 = value
            End Set
        End Property


        Private blnMontrerLblMessage As Boolean = True
        Public Property MontrerLblMessage() As Boolean
            Get
                Return blnMontrerLblMessage
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblMessage = value
            End Set
        End Property

        Private blnMontrerLblMessageFin As Boolean = True
        Public Property MontrerLblMessageFin() As Boolean
            Get
                Return blnMontrerLblMessageFin
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblMessageFin = value
            End Set
        End Property

        Private blnMontrerBtnAnnuler As Boolean = True
        Public Property MontrerBtnAnnuler() As Boolean
            Get
                Return blnMontrerBtnAnnuler
            End Get
            Set(ByVal value As Boolean)
                blnMontrerBtnAnnuler = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other visibility flags, which start at True, the finish button starts hidden.
        ''' </summary>
        Private blnMontrerBtnTerminer As Boolean = False
        Public Property MontrerBtnTerminer() As Boolean
            Get
                Return blnMontrerBtnTerminer
            End Get
            Set(ByVal value As Boolean)
                blnMontrerBtnTerminer = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A single shared object carrying send-form display state. Compactage_Bases passes it as the
    ''' user state of bgwEnvoi.ReportProgress.
    ''' </summary>
    Public Class clsDonneesAAfficherEnvoi
        Private Shared instance As clsDonneesAAfficherEnvoi
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Seul point d'entrée permettant de récupérer la seule instance possible
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherEnvoi
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherEnvoi
            End If
            Return instance
        End Function

        Private strTextLblMessage As String = ""
        Public Property TextLblMessage() As String
            Get
                Return strTextLblMessage
            End Get
            Set(ByVal value As String)
                strTextLblMessage = value
            End Set
        End Property

        Private strTextLblMessageFin As String = ""
        Public Property TextLblMessageFin() As String
            Get
                Return strTextLblMessageFin
            End Get
            Set(ByVal value As String)
                strTextLblMessageFin = value
            End Set
        End Property

        Private strTextLblTailleFichier As String = ""
        Public Property TextLblTailleFichier() As String
            Get
                Return strTextLblTailleFichier
            End Get
            Set(ByVal value As String)
                strTextLblTailleFichier = value
            End Set
        End Property

        Private strTextRichTextBoxInternet As String = ""
        ''' <summary>
        ''' Despite the name, setting this property replaces the stored text; the caller writes a
        ''' full line including vbCrLf.
        ''' </summary>
        Public Property AjouterTextRichTextBoxInternet() As String
            Get
                Return strTextRichTextBoxInternet
            End Get
            Set(ByVal value As String)
                strTextRichTextBoxInternet = value
            End Set
        End Property

        Private blnMontrerProgressBar1 As Boolean = True
        Public Property MontrerProgressBar1() As Boolean
            Get
                Return blnMontrerProgressBar1
            End Get
            Set(ByVal value As Boolean)
                blnMontrerProgressBar1 = value
            End Set
        End Property

        Private blnMontrerLblTailleFichier As Boolean = True
        Public Property MontrerLblTailleFichier() As Boolean
            Get
                Return blnMontrerLblTailleFichier
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblTailleFichier = value
            End Set
        End Property

        Private blnGriserBtnTerminer As Boolean = True
        Public Property GriserBtnTerminer() As Boolean
            Get
                Return blnGriserBtnTerminer
            End Get
            Set(ByVal value As Boolean)
                blnGriserBtnTerminer = value
            End Set
        End Property

        Private blnMontrerPictureBox3 As Boolean = True
        Public Property MontrerPictureBox3() As Boolean
            Get
                Return blnMontrerPictureBox3
            End Get
            Set(ByVal value As Boolean)
                blnMontrerPictureBox3 = value
            End Set
        End Property


        Private blnMontrerLblMessage As Boolean = True
        Public Property MontrerLblMessage() As Boolean
            Get
                Return blnMontrerLblMessage
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblMessage = value
            End Set
        End Property

        Private blnMontrerLblMessageFin As Boolean = True
        Public Property MontrerLblMessageFin() As Boolean
            Get
                Return blnMontrerLblMessageFin
            End Get
            Set(ByVal value As Boolean)
                blnMontrerLblMessageFin = value
            End Set
        End Property

        Private blnMontrerBtnAnnuler As Boolean = True
        Public Property MontrerBtnAnnuler() As Boolean
            Get
                Return blnMontrerBtnAnnuler
            End Get
            Set(ByVal value As Boolean)
                blnMontrerBtnAnnuler = value
            End Set
        End Property

        Private blnMontrerBtnTerminer As Boolean = False
        Public Property MontrerBtnTerminer() As Boolean
            Get
                Return blnMontrerBtnTerminer
            End Get
            Set(ByVal value As Boolean)
                blnMontrerBtnTerminer = value
            End Set
        End Property

        ''' <summary>
        ''' Starts as Point.Empty, which is (0,0).
        ''' </summary>
        Private ptLblMessageFin As Point = Point.Empty
        Public Property DeplacerLblMessageFin() As Point
            Get
                Return ptLblMessageFin
            End Get
            Set(ByVal value As Point)
                ptLblMessageFin = value
            End Set
        End Property

        ''' <summary>
        ''' The progress range starts at 0 to 100, with ProgressValue at 0.
        ''' </summary>
        Private intProgressMax As Integer = 100
        Public Property ProgressMax() As Integer
            Get
                Return intProgressMax
            End Get
            Set(ByVal value As Integer)
                intProgressMax = value
            End Set
        End Property

        Private intProgressValue As Integer = 0
        Public Property ProgressValue() As Integer
            Get
                Return intProgressValue
            End Get
            Set(ByVal value As Integer)
                intProgressValue = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A single shared object for the module selection form, built the same way as the other two
    ''' display classes.
    ''' </summary>
    Public Class clsDonneesAAfficherSelection
        Private Shared instance As clsDonneesAAfficherSelection
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Seul point d'entrée permettant de récupérer la seule instance possible
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherSelection
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherSelection
            End If
            Return instance
        End Function

        Private strTextLblMessage As String = ""
        Public Property TextLblMessage() As String
            Get
                Return strTextLblMessage
            End Get
            Set(ByVal value As String)
                strTextLblMessage = value
            End Set
        End Property

        ''' <summary>
        ''' The "next" button state starts enabled, together with an empty message text.
        ''' </summary>
        Private blnEnabledBtnSuivant As Boolean = True
        Public Property EnabledBtnSuivant() As Boolean
            Get
                Return blnEnabledBtnSuivant
            End Get
            Set(ByVal value As Boolean)
                blnEnabledBtnSuivant = value
            End Set
        End Property

    End Class

End Module
