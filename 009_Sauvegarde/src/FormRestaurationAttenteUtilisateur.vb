' Restores the application's data files from a zip backup while this window shows each stage of
' the work. Loading the form starts a BackgroundWorker whose DoWork runs LancementRestauration,
' which checks that the listed files can be opened and renames the current files found in the
' archive with a .BAK suffix. It then extracts the archive into the data folder, and if extraction
' fails it moves the .BAK files back. Every display change goes through one shared
' clsDonneesAAfficher instance passed to ReportProgress, and ProgressChanged copies it onto the
' controls on the UI thread. Closing is refused while DialogResult is Cancel or Abort.
Imports System.IO
Imports Xceed.Zip

Public Class FormRestaurationAttenteUtilisateur

#Region "variables du Form"

    ''' <summary>
    ''' Full path of the backup archive, built once from the global backup folder and file name when
    ''' the form is created; LancementRestauration opens this path as the zip.
    ''' </summary>
    Private strCheminFichierSauvegarde As String = IO.Path.Combine(gstrCheminRepertoireSauvegarde, gstrNomFichierSauvegarde)
    Private strCheminFichierSauvegardeBak As String = IO.Path.Combine(gstrCheminRepertoireSauvegarde, IO.Path.GetFileNameWithoutExtension(IO.Path.Combine(gstrCheminRepertoireSauvegarde, gstrNomFichierSauvegarde))) & ".bak"

    ''' <summary>
    ''' The single display-state object. The worker thread fills its properties and hands this same
    ''' reference to ReportProgress, so ProgressChanged shows whatever values are current when it
    ''' runs.
    ''' </summary>
    Private clsDonneesUtilisateur As clsDonneesAAfficher = clsDonneesAAfficher.getInstance

    ''' <summary>
    ''' Holds the texts, cursor, button state, bar visibility and button DialogResult that the
    ''' worker wants shown; the private constructor plus getInstance keep one shared instance.
    ''' </summary>
    Private Class clsDonneesAAfficher

        Private Sub New()

        End Sub

        Private Shared instance As clsDonneesAAfficher

        ''' <summary>
        ''' Creates the instance on the first call, which happens when the form's field is
        ''' initialized, before the worker starts; later calls return that same object.
        ''' </summary>
        Public Shared Function getInstance() As clsDonneesAAfficher
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficher
            End If
            Return instance
        End Function

        Private strTextForm As String = ""

        Public Property textForm() As String
            Get
                Return strTextForm
            End Get
            Set(ByVal Value As String)
                strTextForm = Value
            End Set
        End Property


        Private strTextLabelEnTete As String = ""

        Public Property textLabelEnTete() As String
            Get
                Return strTextLabelEnTete
            End Get
            Set(ByVal Value As String)
                strTextLabelEnTete = Value
            End Set
        End Property

        Private strTextBouton As String = ""

        Public Property textBouton() As String
            Get
                Return strTextBouton
            End Get
            Set(ByVal Value As String)
                strTextBouton = Value
            End Set
        End Property

        Private strTextLabelActionEnCours As String = ""

        Public Property textLabelActionEnCours() As String
            Get
                Return strTextLabelActionEnCours
            End Get
            Set(ByVal Value As String)
                strTextLabelActionEnCours = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts as Cursors.No and is applied on every report; only the success path switches it
        ''' to Cursors.Default, so after a failure the No cursor stays.
        ''' </summary>
        Private crCurseurDAttente As Cursor = Cursors.No

        Public Property CurseurDAttente() As Cursor
            Get
                Return crCurseurDAttente
            End Get
            Set(ByVal Value As Cursor)
                crCurseurDAttente = Value
            End Set
        End Property

        Private blnEnableBtnAction As Boolean = True

        Public Property EnableBtnAction() As Boolean
            Get
                Return blnEnableBtnAction
            End Get
            Set(ByVal Value As Boolean)
                blnEnableBtnAction = Value
            End Set
        End Property

        Private blnVisibleProgresseBar As Boolean = True

        Public Property VisibleProgresseBar() As Boolean
            Get
                Return blnVisibleProgresseBar
            End Get
            Set(ByVal Value As Boolean)
                blnVisibleProgresseBar = Value
            End Set
        End Property

        ''' <summary>
        ''' Copied to btnAction.DialogResult. It stays None until a final state sets OK, and that OK
        ''' replaces any Abort the worker set, so the Closing handler then lets the form close.
        ''' </summary>
        Private btnDialogResult As DialogResult = DialogResult.None

        Public Property bouttonDialogResult() As DialogResult
            Get
                Return btnDialogResult
            End Get
            Set(ByVal Value As DialogResult)
                btnDialogResult = Value
            End Set
        End Property

    End Class

#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Icon = Logo.IconeSuiteEntreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau

        ' The extra logo appears only when the global flag is set, and is stretched into a fixed
        ' 132 by 50 box.
        If Logo.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Logo.LogoTurbo

    End Sub

    ''' <summary>
    ''' Declared WithEvents so the progress and disk-request handlers below attach to whichever
    ''' ZipClass LancementRestauration assigns.
    ''' </summary>
    Public WithEvents FichierZip As ZipClass

    ''' <summary>
    ''' Reports the first blocking file through strMessageErreur and leaves it unchanged when every
    ''' check passes; the caller treats any non-empty message as a failure.
    ''' </summary>
    Private Sub VerificationAvantRestauration(ByRef strMessageErreur As String)


#Region " CONTROLE fichiers en Read Only ANCIENNES VERSIONs "


        ' Data folder pass: only .ACCDB files whose upper-case name is in the expected list are
        ' opened briefly. FileStream with FileMode.Open asks for read-write access, so a read-only
        ' file or one held by another process throws and is reported.
        For Each strFichier As String In System.IO.Directory.GetFiles(gstrCheminRepertoireDonnees)

            Try

                If StrComp(UCase(IO.Path.GetExtension(strFichier)), ".ACCDB", CompareMethod.Text) = 0 Then
                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(IO.Path.GetFileName(strFichier))) Then
                        Dim monStreamFichierDB As New IO.FileStream(strFichier, FileMode.Open)
                        monStreamFichierDB.Close()
                    End If
                End If

            Catch ex As Exception
                strMessageErreur = "Un ou plusieurs fichiers du répertoire de restauration : " _
                & System.IO.Path.GetFullPath(strFichier) & " sont en lecture seule ou ne sont pas disponibles."

                ' The first failure ends the whole check, so the startup folder is then not
                ' scanned.
                Exit Sub
            End Try
        Next

        ' Startup folder pass: listed files are tried the same way, except .ACCDB files, for the
        ' reason given in the inline note.
        For Each strFichier As String In System.IO.Directory.GetFiles(System.Windows.Forms.Application.StartupPath)

            Try
                If StrComp(UCase(IO.Path.GetExtension(strFichier)), ".ACCDB", CompareMethod.Text) <> 0 Then ' car les fichiers ACCDB de l'application sont en read only lors de l'utilisation en réeseau

                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(IO.Path.GetFileName(strFichier))) Then
                        Dim monStreamFichierDB As New IO.FileStream(strFichier, FileMode.Open)
                        monStreamFichierDB.Close()
                    End If
                End If

            Catch ex As Exception
                strMessageErreur = "Un ou plusieurs fichiers du répertoire de restauration : " _
                & System.IO.Path.GetFullPath(strFichier) & " sont en lecture seule ou ne sont pas disponibles."

                ' Nothing follows this loop, so leaving it also ends the method.
                Exit For
            End Try
        Next

#End Region

    End Sub

    ''' <summary>
    ''' Works on files whose name is both in the archive and in the expected list. (True, False)
    ''' moves each X to X.BAK after deleting an older X.BAK. (False, False) handles X.BAK, checking
    ''' X against the archive, deleting X and moving X.BAK back to X. (True, True) only deletes
    ''' X.BAK. Example: DATA.ACCDB becomes DATA.ACCDB.BAK, and ChangeExtension with Nothing turns it
    ''' back into DATA.ACCDB for the lookup.
    ''' </summary>
    Private Sub CopierFichiersEnBAK_RestaurerFichiersBAK_SupprimerFichiersBAK(ByVal blnCopierEnBAK As Boolean, Optional ByVal blnSupprimerFichiersBAK As Boolean = False)

        For Each strFichier As String In System.IO.Directory.GetFiles(gstrCheminRepertoireDonnees)
            Try

                If FichierZip.FichierPresentDansZIP(IO.Path.GetFileName(If(blnCopierEnBAK, strFichier, IO.Path.ChangeExtension(strFichier, Nothing)))) = True Then

                    Dim strExt, strNomFichier As String

                    If blnCopierEnBAK = True Then
                        strNomFichier = System.IO.Path.GetFileName(strFichier)
                        strExt = ".BAK"
                    Else
                        strNomFichier = System.IO.Path.GetFileNameWithoutExtension(strFichier)
                        strExt = ""
                    End If

                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(strNomFichier)) Then
                        If System.IO.File.Exists(IO.Path.Combine(gstrCheminRepertoireDonnees, strNomFichier & strExt)) Then
                            System.IO.File.Delete(IO.Path.Combine(gstrCheminRepertoireDonnees, strNomFichier & strExt))
                        End If

                        If blnSupprimerFichiersBAK = False Then
                            System.IO.File.Move(strFichier, IO.Path.Combine(gstrCheminRepertoireDonnees, strNomFichier & strExt))
                        End If

                    End If
                End If

            Catch ex As Exception
                ' Any exception silently stops the scan of this folder only; the startup folder
                ' below is still processed.
                Exit For
            End Try

        Next

        ' Same three modes applied to the application's startup folder.
        For Each strFichier As String In System.IO.Directory.GetFiles(System.Windows.Forms.Application.StartupPath)
            Try

                If FichierZip.FichierPresentDansZIP(IO.Path.GetFileName(If(blnCopierEnBAK, strFichier, IO.Path.ChangeExtension(strFichier, Nothing)))) = True Then

                    Dim strExt, strNomFichier As String

                    If blnCopierEnBAK = True Then
                        strNomFichier = System.IO.Path.GetFileName(strFichier)
                        strExt = ".BAK"
                    Else
                        strNomFichier = System.IO.Path.GetFileNameWithoutExtension(strFichier)
                        strExt = ""
                    End If

                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(strNomFichier)) Then
                        If System.IO.File.Exists(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, strNomFichier)) Then
                            System.IO.File.Delete(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, strNomFichier & strExt))
                        End If

                        If blnSupprimerFichiersBAK = False Then
                            System.IO.File.Move(strFichier, IO.Path.Combine(System.Windows.Forms.Application.StartupPath, strNomFichier & strExt))
                        End If

                    End If
                End If
            Catch ex As Exception
                Exit For
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Runs on the worker thread and publishes each stage through ReportProgress; a value of -1
    ''' updates texts without moving the bar. It returns False after a check or extraction failure,
    ''' having set DialogResult to Abort, and DoWork turns that into e.Cancel.
    ''' </summary>
    Private Function LancementRestauration() As Boolean

        Dim strMessageErreur As String = ""

        clsDonneesUtilisateur.EnableBtnAction = False
        clsDonneesUtilisateur.VisibleProgresseBar = True
        clsDonneesUtilisateur.textForm = "JalmeRauve2009  -   Restauration en cours.."
        clsDonneesUtilisateur.textLabelEnTete = "Restauration en cours."
        clsDonneesUtilisateur.textBouton = "Patientez..."
        clsDonneesUtilisateur.textLabelActionEnCours = "Vérifications préliminaires."
        bgwRestauration.ReportProgress(-1, clsDonneesUtilisateur)

        ' Runs before anything is renamed, so a failed check leaves every file untouched.
        VerificationAvantRestauration(strMessageErreur)
        If strMessageErreur <> "" Then

            clsDonneesUtilisateur.EnableBtnAction = True
            clsDonneesUtilisateur.VisibleProgresseBar = False
            clsDonneesUtilisateur.textForm = "JalmeRauve2009  -  Restauration non effectuée."
            clsDonneesUtilisateur.textLabelEnTete = "Restauration non effectuée."
            clsDonneesUtilisateur.textBouton = "Terminé"
            clsDonneesUtilisateur.textLabelActionEnCours = strMessageErreur
            clsDonneesUtilisateur.bouttonDialogResult = DialogResult.OK
            bgwRestauration.ReportProgress(100, clsDonneesUtilisateur)

            ' Abort makes the Closing handler refuse to close; the user leaves through the button,
            ' whose OK result replaces it.
            Me.DialogResult = Windows.Forms.DialogResult.Abort

            Return False
        End If


        ' When the archive file is absent, no file is renamed and the extraction below fails.
        FichierZip = New ZipClass(strCheminFichierSauvegarde, "")

        '*****************
        'RESTAURATION DES DONNEES
        '*****************

        If Not FichierZip Is Nothing Then

            ' Moves the current files to .BAK before extracting, so the archive writes fresh
            ' copies and the originals can still be put back.
            CopierFichiersEnBAK_RestaurerFichiersBAK_SupprimerFichiersBAK(True, False)

            Try
                ' A False return is turned into an exception so both kinds of failure go through
                ' the same rollback below.
                If FichierZip.ZipDecompresserFichier(gstrCheminRepertoireDonnees) = False Then
                    Throw New System.Exception("Problème lors de la décompréssion du fichier : " & strCheminFichierSauvegarde)
                End If

            Catch ex As System.Exception

                ' This Catch runs on the worker thread: the window is reached through Invoke.
                Me.Invoke(New MethodInvoker(Sub()
                                                Me.Text = "Problème lors de la restauration."
                                                Me.btnAction.Text = "Patientez..."
                                            End Sub))

                ' The first report announces that earlier steps are being undone; the second,
                ' after the rollback, shows the exception message as the final state.
                clsDonneesUtilisateur.EnableBtnAction = True
                clsDonneesUtilisateur.textForm = "JalmeRauve2009  -  Problème lors de la restauration."
                clsDonneesUtilisateur.textLabelEnTete = "Restauration non effectuée."
                clsDonneesUtilisateur.textBouton = "Patientez..."
                clsDonneesUtilisateur.textLabelActionEnCours = "Annulation des tâches précédement effectuées"
                clsDonneesUtilisateur.bouttonDialogResult = DialogResult.OK
                bgwRestauration.ReportProgress(100, clsDonneesUtilisateur)

                ' Moves the .BAK copies back over whatever extraction wrote, returning the folders
                ' to their state before restoration.
                CopierFichiersEnBAK_RestaurerFichiersBAK_SupprimerFichiersBAK(False, False)

                clsDonneesUtilisateur.VisibleProgresseBar = False
                clsDonneesUtilisateur.textForm = "JalmeRauve2009  -  Restauration non effectuée."
                clsDonneesUtilisateur.textLabelEnTete = "Restauration non effectuée."
                clsDonneesUtilisateur.textBouton = "Terminé"
                clsDonneesUtilisateur.textLabelActionEnCours = ex.Message
                bgwRestauration.ReportProgress(100, clsDonneesUtilisateur)

                Me.DialogResult = Windows.Forms.DialogResult.Abort

                Return False
            End Try

        End If

        ' The cursor reset is reported on its own, with -1 so the bar value stays as it is.
        clsDonneesUtilisateur.CurseurDAttente = Cursors.Default
        bgwRestauration.ReportProgress(-1, clsDonneesUtilisateur)

        clsDonneesUtilisateur.EnableBtnAction = True
        clsDonneesUtilisateur.VisibleProgresseBar = True
        clsDonneesUtilisateur.textForm = "JalmeRauve2009  -  La restauration est terminée."
        clsDonneesUtilisateur.textLabelEnTete = "La restauration s'est terminée avec succès."
        clsDonneesUtilisateur.textBouton = "Terminé"
        clsDonneesUtilisateur.bouttonDialogResult = DialogResult.OK
        clsDonneesUtilisateur.textLabelActionEnCours = "La restauration s'est terminée avec succès."
        bgwRestauration.ReportProgress(100, clsDonneesUtilisateur)

        ' The .BAK copies are removed only after success has been shown; an exception here stops
        ' that folder's scan but the method still returns True.
        CopierFichiersEnBAK_RestaurerFichiersBAK_SupprimerFichiersBAK(True, True)

        Return True

    End Function

    ''' <summary>
    ''' F1 opens the help file from the startup folder at the restoration topic; Handled stops the
    ''' default help processing.
    ''' </summary>
    Private Sub FormProgress_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/Sauvegarde_restauration.htm")
        hlpevent.Handled = True
    End Sub


    ''' <summary>
    ''' The close box on a modal dialog yields Cancel, so the user cannot close the window that way;
    ''' None and OK are allowed through.
    ''' </summary>
    Private Sub FormProgress_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.Cancel
                e.Cancel = True
            Case Windows.Forms.DialogResult.Abort
                e.Cancel = True
        End Select

    End Sub

    Private Sub FormProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window is forced visible and repainted before the worker starts, so it is drawn
        ' before any work begins.
        Me.Visible = True

        Me.Refresh()

        bgwRestauration.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Raised during extraction on the worker thread. The percentage is processed bytes over total
    ''' bytes times 100: 3,000,000 of 12,000,000 bytes gives 25.
    ''' </summary>
    Private Sub FichierZip_AvancementZipBytes(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) Handles FichierZip.AvancementZipBytesDecompression
        If bgwRestauration.CancellationPending = True Then
            e.UserData = True
        End If

        ProgressBarRestauration.Properties.Minimum = 0

        Dim dbTauxAvancement As Double = ((Int64.Parse(e.AllFilesBytes.Processed.ToString()) / Int64.Parse(e.AllFilesBytes.Total.ToString())) * 100)

        ' Shows the archive entry currently being written.
        clsDonneesUtilisateur.textLabelActionEnCours = e.TargetItem.FullName
        bgwRestauration.ReportProgress(CInt(dbTauxAvancement), clsDonneesUtilisateur)
    End Sub

    ''' <summary>
    ''' Acts only when the library would otherwise fail for lack of the next disk; the user's answer
    ''' decides whether it continues.
    ''' </summary>
    Private Sub FichierZip_DisqueSuivant(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs) Handles FichierZip.DisqueSuivant
        If e.Action = Xceed.Zip.DiskRequiredAction.Fail Then
            ' Ici, vous êtes sûr que la bibliothèque a demandé l'insertion d'un disque.
            If MessageBox.Show("Insérer le disque N°" + e.DiskNumber.ToString() + ".", "Disque requis", MessageBoxButtons.OKCancel) = DialogResult.OK Then
                ' Définir e.Action en Continue reprend l'opération avec le disque inséré.
                e.Action = Xceed.Zip.DiskRequiredAction.Continue
            Else
                ' Définir e.Action en Fail arrete l'opération.
                e.Action = Xceed.Zip.DiskRequiredAction.Fail
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the worker's result as cancelled whenever the restoration returns False.
    ''' </summary>
    Private Sub bgwRestauration_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRestauration.DoWork
        If LancementRestauration() = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. UserState carries the same shared object, so its texts are copied
    ''' here, while the cursor, button state and bar visibility are read from the field directly.
    ''' </summary>
    Private Sub bgwRestauration_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRestauration.ProgressChanged
        ' A value of -1 leaves the bar where it is and updates only the texts and state.
        If e.ProgressPercentage <> -1 Then
            ProgressBarRestauration.EditValue = e.ProgressPercentage
        End If

        If Not IsNothing(e.UserState) Then
            Dim donneesAAfficher As clsDonneesAAfficher = CType(e.UserState, clsDonneesAAfficher)

            lblAvertissementUtilisateur.Text = donneesAAfficher.textLabelActionEnCours
            lblEnTete.Text = donneesAAfficher.textLabelEnTete
            btnAction.Text = donneesAAfficher.textBouton
            btnAction.DialogResult = donneesAAfficher.bouttonDialogResult
            Me.Text = donneesAAfficher.textForm
        End If

        If Not IsNothing(clsDonneesUtilisateur.CurseurDAttente) Then
            Me.Cursor = clsDonneesUtilisateur.CurseurDAttente
        End If

        btnAction.Enabled = clsDonneesUtilisateur.EnableBtnAction
        ProgressBarRestauration.Visible = clsDonneesUtilisateur.VisibleProgresseBar

        ' The Refresh calls repaint at once so each stage is visible before the next report
        ' arrives.
        ProgressBarRestauration.Refresh()
        lblAvertissementUtilisateur.Refresh()
        lblEnTete.Refresh()
        btnAction.Refresh()
    End Sub

End Class
