' Drives a self-update program for the application in the startup folder: Main reads the
' command-line switch, settings from bpeuro.ini and the serial number, refuses a second running
' instance, then shows the update form visibly or hidden. Each file listed in Liste_MAJ.XML is
' compared with the installed copy (ControleMAJ, MiseAJourNecessaire), downloaded archives land in
' the cache folder StartupPath\TurboUpdate\<gVersion_Globale>\ (Get_Fichier_A_Jour,
' TestDejaEnCache), and Installation_Mise_A_Jour moves them into place according to each file's
' mode. State is shared through module-level fields, so gVersion_Globale, FormMiseAjour and
' gListe_Fichier_A_Installer must be set before the download and install functions run. INI access
' uses the Win32 private-profile API, and most failures are written to logTurboUpdate.txt or
' swallowed rather than raised.
Imports System
Imports System.Reflection
Imports System.IO
Imports DevExpress.XtraEditors

Module DiversTurboUpdate
    'Classe stockant les données à afficher sur FrmMiseAJour
    Public Class clsDonneesAAfficherFrmMiseAJour
        ''' <summary>
        ''' Created lazily by getInstance and then kept for the life of the process.
        ''' </summary>
        Private Shared instance As clsDonneesAAfficherFrmMiseAJour

        ''' <summary>
        ''' Private so that getInstance is the only way to obtain an object.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Returns the same object on every call; the first call creates it, and the module field
        ''' clsDonneesUtilisateurAAfficherFrmMiseAJour triggers that first call when the module
        ''' initialises.
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficherFrmMiseAJour
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficherFrmMiseAJour
            End If
            Return instance
        End Function

        Private strTextLblMessage As String = ""
        Public Property TextLblMessage() As String
            Get
                Return strTextLblMessage
            End Get
            Set(ByVal Value As String)
                strTextLblMessage = Value
            End Set
        End Property

        Private strTextLblMessageFin As String = ""
        Public Property TextLblMessageFin() As String
            Get
                Return strTextLblMessageFin
            End Get
            Set(ByVal Value As String)
                strTextLblMessageFin = Value
            End Set
        End Property

        Private strTextLblTailleFichier As String = ""
        Public Property TextLblTailleFichier() As String
            Get
                Return strTextLblTailleFichier
            End Get
            Set(ByVal Value As String)
                strTextLblTailleFichier = Value
            End Set
        End Property


        ''' <summary>
        ''' All enable flags start True, so every control is enabled until code clears a flag.
        ''' </summary>
        Private blnEnableProgressBar1 As Boolean = True
        Public Property EnableProgressBar1() As Boolean
            Get
                Return blnEnableProgressBar1
            End Get
            Set(ByVal Value As Boolean)
                blnEnableProgressBar1 = Value
            End Set
        End Property


        Private blnEnableLblTailleFichier As Boolean = True
        Public Property EnableLblTailleFichier() As Boolean
            Get
                Return blnEnableLblTailleFichier

            End Get
            Set(ByVal Value As Boolean)
                blnEnableLblTailleFichier = Value
            End Set
        End Property


        Private blnGriserBtnTerminer As Boolean = True
        Public Property GriserBtnTerminer() As Boolean
            Get
                Return blnGriserBtnTerminer
            End Get
            Set(ByVal Value As Boolean)
                blnGriserBtnTerminer = Value
            End Set
        End Property


        Private blnEnablePictureBox3 As Boolean = True
        Public Property EnablePictureBox3() As Boolean
            Get
                Return blnEnablePictureBox3
            End Get
            Set(ByVal Value As Boolean)
                blnEnablePictureBox3 = Value
            End Set
        End Property

        Private blnEnableLblMessage As Boolean = True
        Public Property EnableLblMessage() As Boolean
            Get
                Return blnEnableLblMessage
            End Get
            Set(ByVal Value As Boolean)
                blnEnableLblMessage = Value
            End Set
        End Property


        Private blnEnableLblMessageFin As Boolean = True
        Public Property EnableLblMessageFin() As Boolean
            Get
                Return blnEnableLblMessageFin
            End Get
            Set(ByVal Value As Boolean)
                blnEnableLblMessageFin = Value
            End Set
        End Property

        Private blnEnableBtnAnnuler As Boolean = True
        Public Property EnableBtnAnnuler() As Boolean
            Get
                Return blnEnableBtnAnnuler
            End Get
            Set(ByVal Value As Boolean)
                blnEnableBtnAnnuler = Value
            End Set
        End Property


        Private blnEnableBtnTerminer As Boolean = True
        Public Property EnableBtnTerminer() As Boolean
            Get
                Return blnEnableBtnTerminer
            End Get
            Set(ByVal Value As Boolean)
                blnEnableBtnTerminer = Value
            End Set
        End Property


        ''' <summary>
        ''' Cancel button caption defaults to "Annuler" until changed.
        ''' </summary>
        Private strTextLblBtnAnnuler As String = "Annuler"
        Public Property TextLblBtnAnnuler() As String
            Get
                Return strTextLblBtnAnnuler
            End Get
            Set(ByVal Value As String)
                strTextLblBtnAnnuler = Value
            End Set
        End Property


    End Class

    ''' <summary>
    ''' Form that owns BgwReception; must be created in Main before Installation_Mise_A_Jour reports
    ''' progress through it.
    ''' </summary>
    Public FormMiseAjour As FrmMiseAJour
    Public IniFile As String
    Public Interruption_Utilisateur As Boolean = False
    Public MiseAjourOK As Boolean = True
    Public FlagMiseAjour As Boolean = False
    Public ServeurWeb As String
    Public ServeurWebTelechargement As String


    ''' <summary>
    ''' Set after the self-update module has been extracted during installation.
    ''' </summary>
    Public FlagMAJonQuit As Boolean = False
    Public Numero_Serie As String

    Public Const ProcessGE As String = "Suite Entreprise"


    ''' <summary>
    ''' Left empty in normal and no-detect runs, set to "SILENT" in silent runs.
    ''' </summary>
    Public Mode As String = ""
    Public byteRecuperes As Double = 0
    Public byteTotal As Double = 0
    ''' <summary>
    ''' Set by /TELECH_DONNEES, which also forces silent mode.
    ''' </summary>
    Public blTelech_donnees As Boolean = False
    ''' <summary>
    ''' Set by /INSTALL_DONNEES, which runs the update form hidden with no welcome dialog.
    ''' </summary>
    Public blInstall_donnees As Boolean = False
    ''' <summary>
    ''' Same object as clsDonneesAAfficherFrmMiseAJour.getInstance; every report passes this
    ''' reference, never a copy.
    ''' </summary>
    Public clsDonneesUtilisateurAAfficherFrmMiseAJour As clsDonneesAAfficherFrmMiseAJour = clsDonneesAAfficherFrmMiseAJour.getInstance

    Public Const CST_TEMPS_FILE_ATTENTE_DEFAUT As Long = 10000
    ''' <summary>
    ''' Names the cache sub-folder under StartupPath\TurboUpdate\ used by the download, cache and
    ''' install functions; an empty value puts the cache directly in TurboUpdate\.
    ''' </summary>
    Public gVersion_Globale As String = ""

    Public Class Cls_Etat_File_Attente
        Public blnOK As Boolean = False
        Public strTextEtat As String = ""
        Public Temps_Attente As Long = 0
        Public strTextTooltip As String = ""
    End Class

    ''' <summary>
    ''' Files to install, in order; each entry's Mode_MAJ picks the branch used in
    ''' Installation_Mise_A_Jour.
    ''' </summary>
    Public gListe_Fichier_A_Installer As List(Of Cls_Fichier_A_Mettre_A_Jour)
    Class Cls_Fichier_A_Mettre_A_Jour
        Public Nom_Fichier As String = ""
        Public Mode_MAJ As String = ""
        Public Sub New(ByVal sNomFichier As String, ByVal sMode_MAJ As String)
            Nom_Fichier = sNomFichier
            Mode_MAJ = sMode_MAJ
        End Sub
    End Class

    Public GConfigXMLSe As CONFIG_SE = CONFIG_SE.getInstance

#Region "Gestion Timer Connexion"

    Public GDefautLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel

    ''' <summary>
    ''' Runs only in silent mode, where Main starts it with a five-minute interval so the last-use
    ''' timestamp keeps getting refreshed.
    ''' </summary>
    Private WithEvents TimerConnexion As New Timer
    ''' <summary>
    ''' Writes the current time as DateHeureDernUtilisation in TurboUpdate.ini; Main reads this
    ''' stamp to tell whether another silent run was active recently.
    ''' </summary>
    Private Sub TimerConnexion_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerConnexion.Tick

        Try
            ' Demander au Manager de LogonTime la modification du champ DateHeureDernUtilisation
            Dim CHEMIN_INI As String = IO.Path.Combine(Application.StartupPath, "TurboUpdate.ini")
            ' Clears the read-only bit so the write can succeed, but only when the attributes are
            ' exactly ReadOnly or ReadOnly plus Archive; any other combination is left as it is.
            If File.Exists(CHEMIN_INI) Then
                If IO.File.GetAttributes(CHEMIN_INI) = (IO.FileAttributes.ReadOnly Or IO.FileAttributes.Archive) Or IO.File.GetAttributes(CHEMIN_INI) = IO.FileAttributes.ReadOnly Then
                    IO.File.SetAttributes(CHEMIN_INI, IO.FileAttributes.Archive)
                End If
            End If

            ' The time is converted with the current culture, and Main parses it back with IsDate
            ' and DateTime.Parse under that same culture.
            EcrireFichierINI(CHEMIN_INI, "TURBOUPDATE", "DateHeureDernUtilisation", CType(Now, String))
        Catch ex As Exception
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Downloads ServeurWeb + Filename + ".zip" into the cache folder and unzips it there; returns
    ''' the result of the decompression, or False after logging when the download fails or an
    ''' exception occurs.
    ''' </summary>
    Public Function Get_Fichier_A_Jour(ByVal ServeurWeb As String, ByVal Filename As String) As Boolean
        Try

            Dim Chemin_telechargement As String = Application.StartupPath + "\TurboUpdate\" + gVersion_Globale + "\"
            Dim result As Boolean
            ' The caller passes the name without extension; ".zip" is added here for both the URL
            ' and the local path.
            Filename = Filename + ".zip"
            result = Internet.DownloadUrl(ServeurWeb + Filename, Chemin_telechargement + Filename)

            If (UCase(Io.Path.GetExtension(Filename)) = ".ZIP") And result = True Then
                Dim NomFichierComplet As String = "" & Chemin_telechargement & Filename

                Dim NomRepExtract As String = ""
                Dim LsvDesctructPaquet As RichTextBox = Nothing
                Dim PrgDesctructPaquet As ProgressBar = Nothing
                ' ZipClass gets an empty extraction folder and no log box or progress bar; the
                ' target folder is passed to ZipDecompresserFichier instead.
                Dim dezipie As New ZipClass(NomFichierComplet, NomRepExtract, LsvDesctructPaquet, PrgDesctructPaquet)
                Return dezipie.ZipDecompresserFichier(Chemin_telechargement)
            ElseIf result = True Then
                Return True
            Else
                Dim Msg As String = "La récupération du fichier " & Filename & "n'a pas aboutie"
                Ecrit_Log(Msg)
                Return False
            End If
        Catch ex As Exception
            Dim Msg As String = ex.Message
            Ecrit_Log(Msg)
            Return False
        End Try

    End Function

    Public Function TestDejaEnCache(ByVal Fichier As String, ByVal Version As String, ByVal DateModification As DateTime) As Boolean
        Dim Chemin As String = Application.StartupPath + "\TurboUpdate\" + gVersion_Globale + "\"
        Dim blnDejaEnCache As Boolean = False
        If File.Exists(Chemin & Fichier) Then
            Dim monfichier As FileVersionInfo
            monfichier = FileVersionInfo.GetVersionInfo(Chemin & Fichier)
            If monfichier.ProductVersion = "" Then
                'Pas de numéro de build -> on cherche la date
                If File.GetLastWriteTime(Chemin & Fichier).Date >= DateModification.Date Then
                    blnDejaEnCache = True
                Else
                    blnDejaEnCache = False
                End If
            Else
                If monfichier.ProductVersion = Version Then
                    blnDejaEnCache = True
                Else
                    blnDejaEnCache = False
                End If
            End If
        Else
            blnDejaEnCache = False
        End If
        Return blnDejaEnCache
    End Function

    ''' <summary>
    ''' Returns True when the installed file in the startup folder must be replaced: it is missing,
    ''' it has no product version and was last written before DateModification (full date and time),
    ''' or its version is lower.
    ''' </summary>
    Public Function ControleMAJ(ByVal Fichier As String, ByVal Version As String, ByVal DateModification As DateTime) As Boolean
        Dim monfichier As FileVersionInfo
        If Not System.IO.File.Exists(Application.StartupPath & "\" & Fichier) Then
            'Le fichier n'existe pas : il faut le télécharger
            Return True
        End If
        monfichier = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\" & Fichier)
        If monfichier.ProductVersion = "" Then
            'Pas de numéro de build -> on cherche la date
            If File.GetLastWriteTime(Application.StartupPath & "\" & Fichier) < DateModification Then
                Return True
            Else
                Return False
            End If
        End If
        If New Version(monfichier.ProductVersion) < New Version(Version) Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Installs every file in gListe_Fichier_A_Installer from the cache folder into the startup
    ''' folder, reporting progress before each one. The first exception stops the loop, is logged,
    ''' and gives False; files already moved stay where they are.
    ''' </summary>
    Public Function Installation_Mise_A_Jour() As Boolean
        Dim Chemin As String = Application.StartupPath + "\TurboUpdate\" + gVersion_Globale + "\"
        Dim NomFichier As String
        Dim Cheminapp As String = Application.StartupPath + "\"
        Try

            For Each FichierAMettreAJour As Cls_Fichier_A_Mettre_A_Jour In gListe_Fichier_A_Installer

                ' Progress -1 carries no percentage; the form reads what to show from the shared
                ' display object.
                FormMiseAjour.BgwReception.ReportProgress(-1, clsDonneesUtilisateurAAfficherFrmMiseAJour)
                Application.DoEvents()

                Dim strModeMAJ As String = FichierAMettreAJour.Mode_MAJ

                NomFichier = FichierAMettreAJour.Nom_Fichier
                Select Case strModeMAJ

                    ' Here NomFichier is used as given, so a relative name resolves against the
                    ' current directory, and the new content comes from the cached "<name>.maj"
                    ' file.
                    Case "Fichier"
                        If File.Exists(NomFichier) Then
                            File.SetAttributes(NomFichier, FileAttributes.Archive)
                            File.Delete(NomFichier)
                        End If
                        File.Move(Chemin & NomFichier & ".maj", NomFichier)

                    Case "Gamme_Entreprise"

' Loops until no process named ProcessGE is found, showing a blocking message box each time, so
' the suite's files are never replaced while it runs.
ErrorHandlerGE:
                        If DetectionProcess(ProcessGE) Then
                            DevExpress.XtraEditors.XtraMessageBox.Show(Logo.gstrNomProduit & " est en cours d'utilisation. Veuillez fermer le programme avant de cliquer sur 'OK'", "Mise à jour v2")
                            GoTo ErrorHandlerGE
                        End If
                        ' File.Move throws if the target exists, so any earlier .old backup is
                        ' deleted first; the current installed file then becomes the new .old in
                        ' the cache before the cached copy is moved in.
                        If File.Exists(Chemin & NomFichier & ".old") Then
                            File.SetAttributes(Chemin & NomFichier & ".old", FileAttributes.Archive)
                            File.Delete(Chemin & NomFichier & ".old")
                        End If
                        If File.Exists(Cheminapp & NomFichier) Then
                            File.Move(Cheminapp & NomFichier, Chemin & NomFichier & ".old")
                        End If
                        File.Move(Chemin & NomFichier, Cheminapp & NomFichier)

                    Case "Module_MiseAjour2"

                        ' Writes the self-update executable embedded in this assembly to disk;
                        ' failure is raised so the outer handler logs it and returns False.
                        If ExtractionMAJTurboUpdate() Then
                            FlagMAJonQuit = True
                        Else
                            Throw New Exception("Probleme lors de l'extraction du module d'auto mise à jour")
                        End If

                    Case "Regsvr"

                        '01/08/12 : Correction pb chemin trop long => déplacement ancien fichier pour éviter le plantage lors d'un second lancement de TurboUpdate
                        If File.Exists(Chemin & NomFichier & ".old") Then
                            File.SetAttributes(Chemin & NomFichier & ".old", FileAttributes.Archive)
                            File.Delete(Chemin & NomFichier & ".old")
                        End If
                        If File.Exists(Cheminapp & NomFichier) Then
                            File.Move(Cheminapp & NomFichier, Chemin & NomFichier & ".old")
                        End If
                        File.Move(Chemin & NomFichier, Cheminapp & NomFichier)

                        ' regsvr32 runs silently and without waiting; a failure to launch it is
                        ' ignored and the remaining files are still installed.
                        Try
                            Shell("regsvr32 /s " & Chr(34) & Cheminapp & NomFichier & Chr(34), AppWinStyle.MinimizedFocus, False)
                        Catch ex As Exception
                        End Try

                    Case "Shell"

                        If File.Exists(Chemin & NomFichier & ".old") Then
                            File.SetAttributes(Chemin & NomFichier & ".old", FileAttributes.Archive)
                            File.Delete(Chemin & NomFichier & ".old")
                        End If
                        If File.Exists(Cheminapp & NomFichier) Then
                            File.Move(Cheminapp & NomFichier, Chemin & NomFichier & ".old")
                        End If
                        File.Move(Chemin & NomFichier, Cheminapp & NomFichier)

                        ' The freshly installed file is launched without waiting for it to finish.
                        Shell(Cheminapp & NomFichier, AppWinStyle.MinimizedNoFocus, False)

                    Case Else
                        If File.Exists(Chemin & NomFichier & ".old") Then
                            File.SetAttributes(Chemin & NomFichier & ".old", FileAttributes.Archive)
                            File.Delete(Chemin & NomFichier & ".old")
                        End If
                        If File.Exists(Cheminapp & NomFichier) Then
                            File.Move(Cheminapp & NomFichier, Chemin & NomFichier & ".old")
                        End If
                        File.Move(Chemin & NomFichier, Cheminapp & NomFichier)

                End Select

            Next
            Return True
        Catch ex As Exception
            Dim Msg As String = ex.Message
            Ecrit_Log(Msg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Entry point. Only the first argument is read: /TELECH_DONNEES and /SILENT give silent mode,
    ''' /INSTALL_DONNEES gives hidden normal mode, /NODETECT skips the single-instance check, and no
    ''' argument or any other value gives normal mode.
    ''' </summary>
    <STAThread()> _
    Public Sub Main(ByVal CmdArgs() As String)
        ' Named instance guard; its IsRunning flag decides below whether another updater is
        ' already active, and it is disposed in the Finally block.
        Dim gestionProc As New ClsGestionProcessus("{TurboUpdate - GarbeRo}")

        Logo.gestionLogo()

        Dim FrmSkin As New FormSkin
        FrmSkin.Dispose()

        With gestionProc
            Try
                Dim strMode As String = "NORMAL"

                'Command line arguments, quels sont les arguments passés?
                If CmdArgs.Length = 0 Then
                    strMode = "NORMAL"
                ElseIf CmdArgs(0) = "/TELECH_DONNEES" Then
                    blTelech_donnees = True
                    strMode = "SILENT"
                ElseIf CmdArgs(0) = "/INSTALL_DONNEES" Then
                    strMode = "NORMAL"
                    blInstall_donnees = True
                ElseIf CmdArgs(0) = "/SILENT" Then
                    strMode = "SILENT"
                ElseIf CmdArgs(0) = "/NODETECT" Then
                    strMode = "NODETECT"
                End If


                IniFile = Application.StartupPath & "\bpeuro.ini"
                ' The update server comes from bpeuro.ini, with a built-in address as the default
                ' when the key is absent.
                ServeurWeb = LireFichierINI(IniFile, "INTERNET", "ServeurTurboUpdate", "https://updates.example/se2/TurboUpdate/")

                GConfigXMLSe.Deserialize(Nothing, True)
                Numero_Serie = GConfigXMLSe.NUM_SERIE

                Dim Chemin As String = Application.StartupPath + "\TurboUpdate\"

                ' On verifie que le répertoire auto update existe.
                If Not System.IO.Directory.Exists(Chemin) Then
                    ' Creates the cache root so later downloads into TurboUpdate\<version>\ have a
                    ' parent folder.
                    Directory.CreateDirectory(Chemin)
                End If

                ' On verifie si le process update le n'est pas deja.
                If .IsRunning = True And strMode <> "NODETECT" Then
                    ' A second instance ends immediately with End; only a normal run without
                    ' /INSTALL_DONNEES tells the user why first.
                    If strMode = "NORMAL" Then
                        If blInstall_donnees Then
                            End
                        Else
                            XtraMessageBox.Show("Une application de mise à jour est déjà lancée. La mise à jour ne peut être effectuée", "Mise à jour")
                            End
                        End If
                    ElseIf strMode = "SILENT" Then
                        End
                    End If
                End If

                Dim dRes As DialogResult
                Select Case strMode
                    Case "NORMAL", "NODETECT"

                        Mode = ""
                        If Not blInstall_donnees Then
                            ' The welcome dialog must close with OK before the update form is
                            ' shown; any other result ends the process.
                            Dim FrmAcc As Form = New FrmAccueil
                            FrmAcc.ShowDialog()
                            dRes = FrmAcc.DialogResult
                            If dRes = DialogResult.OK Then
                                FormMiseAjour = New FrmMiseAJour
                                FormMiseAjour.ShowDialog()
                            Else
                                End
                            End If
                        ElseIf blInstall_donnees Then
                            ' Data installation shows the update form fully transparent, minimised
                            ' and out of the taskbar, so the work runs with no visible window.
                            FormMiseAjour = New FrmMiseAJour
                            FormMiseAjour.ShowInTaskbar = False
                            FormMiseAjour.WindowState = FormWindowState.Minimized
                            FormMiseAjour.Visible = False
                            FormMiseAjour.AllowTransparency = True
                            FormMiseAjour.Opacity = 0
                            FormMiseAjour.ShowDialog()
                        End If

                    Case "SILENT"
                        '' On cache l'interface
                        Dim CHEMIN_INI As String = IO.Path.Combine(Application.StartupPath, "TurboUpdate.ini")

                        Dim dtLastConnection As DateTime
                        Dim strLastConnection As String = LireFichierINI(CHEMIN_INI, "TURBOUPDATE", "DateHeureDernUtilisation")

                        Dim blnTimerLogon As Boolean = True
                        ' If the stamp written by TimerConnexion is under 10 minutes old, no timer
                        ' is started. Example: a stamp from 7 minutes ago gives DiffTime 7, so
                        ' blnTimerLogon becomes False; a missing file or unparsable stamp keeps
                        ' the timer on.
                        If System.IO.File.Exists(CHEMIN_INI) AndAlso IsDate(strLastConnection) Then
                            ' Calcul date Voir si on doit lancer la connexion
                            dtLastConnection = DateTime.Parse(strLastConnection)

                            Dim DiffTime As Int64
                            DiffTime = DateDiff(DateInterval.Minute, dtLastConnection, Now)
                            If DiffTime < 10 Then
                                ' Deja connecte
                                blnTimerLogon = False
                            End If
                        End If

                        'Gestion du Timer de connexion : toutes les 5 min on vient le tester
                        Mode = "SILENT"
                        FormMiseAjour = New FrmMiseAJour
                        FormMiseAjour.ShowInTaskbar = False
                        FormMiseAjour.WindowState = FormWindowState.Minimized

                        ' Lancement du timer
                        If blnTimerLogon Then
                            ' 5 * 60 * 1000 = 300000 ms, one refresh of the stamp every five
                            ' minutes while the form is open.
                            TimerConnexion.Interval = 5 * 60 * 1000
                            TimerConnexion.Enabled = True
                            TimerConnexion.Start()
                        End If

                        ' ShowDialog blocks until the form closes, and only then is the timer
                        ' stopped.
                        FormMiseAjour.ShowDialog()

                        TimerConnexion.Stop()
                End Select

            Finally
                DirectCast(gestionProc, IDisposable).Dispose()
            End Try
        End With

    End Sub

    ' fonction retournant vrai si le process lancé
    Public Function DetectionProcess(ByVal ProcessName As String) As Boolean
        ' Matches by process name without extension; any error while listing processes counts as
        ' not running.
        Try

            If System.Diagnostics.Process.GetProcessesByName(ProcessName).Length > 0 Then
                DetectionProcess = True
            Else
                DetectionProcess = False
            End If
        Catch
            DetectionProcess = False
        End Try
    End Function

    ''' <summary>
    ''' Appends a timestamped line to logTurboUpdate.txt in the startup folder; On Error Resume Next
    ''' means a logging failure never reaches the caller.
    ''' </summary>
    Public Sub Ecrit_Log(ByRef Msg As String)
        Dim FlLog As Integer
        On Error Resume Next
        FlLog = FreeFile()
        FileOpen(FlLog, Application.StartupPath & "\" & "logTurboUpdate.txt", OpenMode.Append)
        PrintLine(FlLog, DateTime.Now & " " & Msg)
        FileClose(FlLog)
    End Sub

    ''' <summary>
    ''' Writes the first embedded resource whose name contains majturbomaj2009.exe (any case) to the
    ''' startup folder and returns True. If no resource matches, the loop ends and the function
    ''' returns False, the Boolean default.
    ''' </summary>
    Public Function ExtractionMAJTurboUpdate() As Boolean
        Dim MonAssembly As Assembly = Assembly.GetExecutingAssembly

        'Récupération de la liste des ressources de l'Assembly
        Dim ListeChaines As String() = MonAssembly.GetManifestResourceNames

        Dim I As Integer
        Dim ValChaine As String
        For I = 0 To ListeChaines.Length - 1
            ValChaine = ListeChaines(I)

            If InStr(LCase(ValChaine), "majturbomaj2009.exe") Then
                Dim fBaseStream As Stream
                fBaseStream = MonAssembly.GetManifestResourceStream(ValChaine)

                ' The file name is the resource name with "MiseAJour." removed,
                ' case-insensitively; example: "MiseAJour.MajTurboMaj2009.exe" becomes
                ' "MajTurboMaj2009.exe".
                Dim CheminTQSENET As String = IO.Path.Combine(Application.StartupPath, Replace(ValChaine, "MiseAJour.", "", Compare:=CompareMethod.Text))
                'On sais quand même jamais
                If File.Exists(CheminTQSENET) Then
                    File.Delete(CheminTQSENET)
                End If

                ' FileMode.Create truncates any existing file, and the Finally block closes the
                ' writer on both success and failure.
                Dim bw As New System.IO.BinaryWriter( _
                    System.IO.File.Open(CheminTQSENET, IO.FileMode.Create))
                Try
                    Dim br As New BinaryReader(fBaseStream, System.Text.Encoding.Default)
                    ' Copies in 1024-byte blocks until the reader reports no further data.
                    Do
                        Dim bytesRead As Byte() = br.ReadBytes(1024)
                        bw.Write(bytesRead)
                    Loop Until br.PeekChar = -1

                    Return True
                Catch expt As Exception
                    Return False
                Finally
                    bw.Close()
                End Try
            End If
        Next
    End Function

    Public Function MAJFaireInstallation(ByVal intInstallation As Integer) As Boolean
        Try
            EcrireFichierINI(IO.Path.Combine(Application.StartupPath, "bpeuro.ini"), "GENERAL", "InstallationMAJ", CType(intInstallation, String))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the update attempt count in bpeuro.ini. The default -1 means read the stored count
    ''' and add one. Example: stored "2" writes 3, and an empty value writes 1. A non-numeric stored
    ''' value throws, which is swallowed, so nothing is written.
    ''' </summary>
    Public Sub MAJNBEssais(Optional ByVal intNBEssais As Integer = -1)
        Try
            Dim strNBEssais As String = ""
            Dim CHEMIN_INI As String = IO.Path.Combine(Application.StartupPath, "bpeuro.ini")

            If intNBEssais = -1 Then
                ' On récupere la valeur dans le fichier ini, pour l'incrementer juste apres d'un en cas de mise à jour echouee
                strNBEssais = LireFichierINI(CHEMIN_INI, "GENERAL", "NBEssaisMAJ")
                If strNBEssais <> "" Then
                    intNBEssais = CType(strNBEssais, Integer) + 1
                Else
                    intNBEssais = 1
                End If
            End If
            EcrireFichierINI(CHEMIN_INI, "GENERAL", "NBEssaisMAJ", intNBEssais.ToString)
        Catch ex As Exception
        End Try
    End Sub

    '****************************************************************************************************************
    '*                                                                                                              *
    '*           Gestion des fichiers inis                                                                          *
    '*                                                                                                              *
    '****************************************************************************************************************

    Private Const MAX_ENTRY As Integer = 32768

    ''' <summary>
    ''' ANSI entry points of the Win32 profile API, which handles INI sections and keys directly on
    ''' the file.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpkeyName As String, ByVal lplpDefault As String, _
     ByVal lplpReturnString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal NomFichier As String) As Integer

    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpkeyName As String, ByVal lplpString As String, _
     ByVal NomFichier As String) As Integer

    ''' <summary>
    ''' Returns the value of Variable in section Entete, or StrDefault when the key is missing (the
    ''' API copies the default) or the call throws; values longer than MAX_ENTRY are cut to fit the
    ''' buffer.
    ''' </summary>
    Public Function LireFichierINI(ByVal strCheminFichier As String, _
                                   ByVal Entete As String, _
                                   ByVal Variable As String, _
                                   Optional ByVal StrDefault As String = "") As String

        'StrDefault = chaîne renvoyée par la procédure si la clé n'est pas reconnue
        Dim CHAINE_DEFAULT As String = StrDefault
        Try
            Dim VALEUR_RETOUR As Integer, VALEUR_RETOURCHAINE As String, VALEUR_STRINGBUILDER As New System.Text.StringBuilder(MAX_ENTRY)
            'Renvoie string
            VALEUR_RETOUR = GetPrivateProfileString(Entete, Variable, CHAINE_DEFAULT, VALEUR_STRINGBUILDER, MAX_ENTRY, strCheminFichier)
            VALEUR_RETOURCHAINE = VALEUR_STRINGBUILDER.ToString
            Return VALEUR_RETOURCHAINE
        Catch
            Return CHAINE_DEFAULT
        End Try

    End Function

    ''' <summary>
    ''' Creates the section and key when they do not exist, otherwise overwrites the value.
    ''' </summary>
    Public Function EcrireFichierINI(ByVal strCheminFichier As String, _
                                     ByVal Entete As String, _
                                     ByVal Variable As String, _
                                     ByVal Valeur As String) As Long

        'Créer ou écrit une valeur dans dans un fichier ini
        Dim VALEUR_RETOUR As Long
        VALEUR_RETOUR = WritePrivateProfileString(Entete, Variable, Valeur, strCheminFichier)

    End Function

    ''' <summary>
    ''' Returns True as soon as one row of the first table in Liste_MAJ.XML needs an update
    ''' according to ControleMAJ, and False when none does. ReadXml runs outside the Try, so a
    ''' failure to read the file reaches the caller, while any error during the row checks returns
    ''' True.
    ''' </summary>
    Public Function MiseAJourNecessaire() As Boolean
        ' cherchant la MAJ
        Dim fileLocal As DataSet = New DataSet
        fileLocal.ReadXml(Application.StartupPath + "\Liste_MAJ.XML")
        Try
            If fileLocal.Tables.Count > 0 Then

                With fileLocal

                    Dim I As Integer
                    For I = 0 To .Tables(0).Rows.Count - 1
                        Dim rowData1 As DataRow
                        rowData1 = fileLocal.Tables(0).Rows(I)
                        ' Each row must provide Nom, Version and Date_Modification columns; a
                        ' missing column or a bad date throws and lands in the Catch below.
                        If ControleMAJ(rowData1("Nom"), rowData1("Version"), rowData1("Date_Modification")) Then
                            Return True
                        End If
                        rowData1 = Nothing
                    Next
                End With
            End If
        Catch
            Return True
        End Try
        Return False
    End Function

End Module
