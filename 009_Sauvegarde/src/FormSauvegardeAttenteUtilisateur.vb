Imports Xceed.Zip
Imports Xceed.FileSystem
Imports System.IO
Imports System.Data.OleDb
Imports System.Text

Public Class FormSauvegardeAttenteUtilisateur
    Public WithEvents FichierZip As ZipClass
    'vrai si la sauvegarde est automatique
    Private mblnSauvegardeAuto As Boolean
    Private strCheminFichierSauvegarde As String
    Private strCheminFichierSauvegardeBak As String
    '---Var pour la maj de l'interface par le bgw
    Private clsDonneesUtilisateur As clsDonneesAAfficher = clsDonneesAAfficher.getInstance()
    ''' <summary>
    ''' Holds the texts, cursor and button result that the worker hands to ReportProgress. There is
    ''' one shared instance for every form, and the same reference is sent on each call.
    ''' ProgressChanged runs later on the UI thread, so it shows whatever the fields hold at that
    ''' moment, and intermediate texts can be skipped.
    ''' </summary>
    Private Class clsDonneesAAfficher
        Private Shared instance As clsDonneesAAfficher
        Private strTextForm As String = ""
        Private strTextLabelEnTete As String = ""
        Private strTextBouton As String = ""
        Private strTextLabelActionEnCours As String = ""
        Private crCurseurDAttente As Cursor = Cursors.No
        Private btnDialogResult As DialogResult
        Private Sub New()
        End Sub
        Public Shared Function getInstance() As clsDonneesAAfficher
            If IsNothing(instance) Then
                instance = New clsDonneesAAfficher()
            End If
            Return instance
        End Function
        Public Property textForm() As String
            Get
                Return strTextForm
            End Get
            Set(ByVal value As String)
                strTextForm = value
            End Set
        End Property
        Public Property textLabelEnTete() As String
            Get
                Return strTextLabelEnTete
            End Get
            Set(ByVal value As String)
                strTextLabelEnTete = value
            End Set
        End Property
        Public Property textBouton() As String
            Get
                Return strTextBouton
            End Get
            Set(ByVal value As String)
                strTextBouton = value
            End Set
        End Property
        Public Property textLabelActionEnCours() As String
            Get
                Return strTextLabelActionEnCours
            End Get
            Set(ByVal value As String)
                strTextLabelActionEnCours = value
            End Set
        End Property
        Public Property CurseurDAttente() As Cursor
            Get
                Return crCurseurDAttente
            End Get
            Set(ByVal value As Cursor)
                crCurseurDAttente = value
            End Set
        End Property
        Public Property bouttonDialogResult() As DialogResult
            Get
                Return btnDialogResult
            End Get
            Set(ByVal value As DialogResult)
                btnDialogResult = value
            End Set
        End Property
    End Class
    '---fin de la classe de synchronisation des données à afficher par le bgw

    Public Sub New(ByVal blnSauvegardeAutoPP As Boolean)

        ' Cet appel est requis par Windows Form Designer.
        InitializeComponent()

        'Ajoute le code d'initialisation après l'appel de InitializeComponent()
        mblnSauvegardeAuto = blnSauvegardeAutoPP


        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau
        If Logo.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Logo.LogoTurbo

    End Sub

    ''' <summary>
    ''' Retourne un objet Connexion à partir du chemin complet de SE_ETEW
    ''' </summary>
    ''' <param name="strCheminBase">Chemin d'accès à la base SE_ETEW.accdb</param>
    ''' <returns></returns>
    ''' <remarks>Légèrement modifiée, mais attention certaines goutière ne sont pas gérée</remarks>
    Private Function Connexion_Base_SEETEW(ByVal strCheminBase As String) As OleDbConnection

        Dim strConnexion As String
        strConnexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=MOT_DE_PASSE_BASE;" & _
            "Data Source=" & strCheminBase & ";Mode=" & 3 & ";Persist Security Info=False"
        Connexion_Base_SEETEW = New OleDbConnection(strConnexion)
        ' The connection is returned open; the caller must close it.
        Connexion_Base_SEETEW.Open()

    End Function

    ''' <summary>
    ''' Retourne la liste des certificats pour les profils qui exporte les emails (BP + DSN)
    ''' le certificat doit être lié sinon il ne sera pas recup
    ''' </summary>
    ''' <param name="ConnexionSEETEW">La connexion OleDb à la base de donnée SE_ETEW</param>
    ''' <returns>La liste des chemins ABSLUT des certificats sinon une liste vide</returns>
    Private Function RecupererCertificats(ByVal ConnexionSEETEW As OleDbConnection) As Generic.List(Of String)

        Dim listeFichierCertificat As New Generic.List(Of String)
        Dim ListeCodeVecteur As New Generic.List(Of String)
        Dim sql As String

        ListeCodeVecteur.Add("AUTH")
        ListeCodeVecteur.Add("ENCR")
        ListeCodeVecteur.Add("SIGN")

        '--- gestion de l'export du fichier au bon format
        For Each strCodeVecteur As String In ListeCodeVecteur

            sql = Nothing
            Dim dtsProfilbdd As New DataSet

            ' With no connection the returned list is empty.
            If Not ConnexionSEETEW Is Nothing Then
                sql = "SELECT CONFIG_CERT_" & strCodeVecteur & " FROM PROFILS"
                Dim oleDbdadapterLocal As New OleDbDataAdapter(sql, ConnexionSEETEW)
                oleDbdadapterLocal.Fill(dtsProfilbdd, strCodeVecteur)

                Dim dtbRequeteProfilbdd As DataTable = Nothing
                Dim drwLigneRetourbdd As DataRow
                Dim dtrLigneDonneesProfil As DataRowCollection

                dtbRequeteProfilbdd = dtsProfilbdd.Tables(strCodeVecteur)
                dtrLigneDonneesProfil = dtbRequeteProfilbdd.Rows

                '--- Il y aura un certificat par vecteur ( si toutefois la goutière existe )
                For Each drwLigneRetourbdd In dtrLigneDonneesProfil

                    ' A value is "type;path". Only PKCS12 entries whose file exists are kept, for
                    ' example "PKCS12;c:\c\a.p12" adds "c:\c\a.p12", once whatever the case of its letters.
                    Dim tab() As String = drwLigneRetourbdd("CONFIG_CERT_" & strCodeVecteur).ToString.Split(";".ToCharArray)

                    If tab(0) = "PKCS12" Then

                        If File.Exists(tab(1)) Then
                            '--- Avec un file it existe on prend
                            Dim strCertificatzip As String = tab(1)
                            Dim blnexiste As Boolean = False

                            '--- verfication si le certificat n'est pas déja present
                            For Each strcertificatTraite As String In listeFichierCertificat
                                If UCase(strCertificatzip) = UCase(strcertificatTraite) Then
                                    blnexiste = True
                                End If
                            Next

                            If Not blnexiste Then
                                listeFichierCertificat.Add(strCertificatzip)
                            End If
                        End If
                    End If
                Next

            End If
        Next
        Return listeFichierCertificat
    End Function

    Private Sub AjouterCertificats(ByVal strBaseDeDonnees As String)

        Dim Connexion As OleDbConnection = Connexion_Base_SEETEW(gstrCheminRepertoireDonnees & "\" & _
                                                                 strBaseDeDonnees)
        Dim listeCertificat As Generic.List(Of String)
        Try
            listeCertificat = RecupererCertificats(Connexion)
        Finally
            ' Closed before the certificates are zipped, so the database is not held open during
            ' zipping.
            Connexion.Close()
        End Try

        For Each NomCertificat As String In listeCertificat
            FichierZip.ZipAjouterFichier(NomCertificat)
        Next

    End Sub

    Private Function CreationSauvegarde() As Boolean
        '----On affiche la fenetre de sauvegarde en cours
        clsDonneesUtilisateur.textForm = "JalmeRauve2009  -   Sauvegarde en cours.."
        clsDonneesUtilisateur.textLabelEnTete = "Sauvegarde en cours."
        clsDonneesUtilisateur.textBouton = "Annuler"
        clsDonneesUtilisateur.textLabelActionEnCours = _
            "Vérifications préliminaires."
        clsDonneesUtilisateur.bouttonDialogResult = DialogResult.Cancel
        bgwSauvegarde.ReportProgress(-1, clsDonneesUtilisateur)

        'Message "Zippage en cours...", puis suppression de l'ancien Back up
        Try
            ' On the A: drive the previous backup is deleted instead of being kept as .bak. A
            ' failed or cancelled backup there leaves nothing for SuppressionSauvegarde to
            ' restore.
            If Path.GetPathRoot(strCheminFichierSauvegarde) <> "A:\" Then
                If Not File.Exists(strCheminFichierSauvegarde) Then
                    FichierZip = New ZipClass(strCheminFichierSauvegarde, "")
                Else
                    ' File.Move throws if the destination exists, so the old .bak must be removed
                    ' before the current backup becomes the new .bak.
                    If File.Exists(strCheminFichierSauvegardeBak) Then
                        File.Delete(strCheminFichierSauvegardeBak)
                    End If
                    File.Move(strCheminFichierSauvegarde, strCheminFichierSauvegardeBak)
                    FichierZip = New ZipClass(strCheminFichierSauvegarde, "")
                End If
            Else
                If File.Exists(strCheminFichierSauvegarde) Then
                    File.Delete(strCheminFichierSauvegarde)
                End If
                FichierZip = New ZipClass(strCheminFichierSauvegarde, "")
            End If

            'curseur d'attente pendant la récupération de la liste de fichiers
            clsDonneesUtilisateur.CurseurDAttente = Cursors.WaitCursor
            bgwSauvegarde.ReportProgress(-1, clsDonneesUtilisateur)

            '--- Placement des BDD dans la sauvegarde
            For Each strFichierBase As String In IO.Directory.GetFiles(gstrCheminRepertoireDonnees)
                '----On cherche a ajouté dans le zip les fichiers dans la liste suivante
                If StrComp(UCase(Path.GetExtension(strFichierBase)) _
                           , ".ACCDB", CompareMethod.Text) = 0 Then
                    strFichierBase = Path.GetFileName(strFichierBase)
                    ' The name is uppercased before the lookup.
                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(strFichierBase)) Then
                        FichierZip.ZipAjouterFichier(Path.Combine(gstrCheminRepertoireDonnees, strFichierBase))
                    End If
                    ' Certificates are added whenever SE_ETEW.accdb is in the data folder, even if
                    ' it is not in the list.
                    If UCase(strFichierBase) = UCase("SE_ETEW.accdb") Then
                        AjouterCertificats(strFichierBase)
                    End If
                End If
            Next

            '--- Placement du fichier config Partage dans la sauvegarde
            If gstrNomFichierConfigXMLPartage <> "" Then
                ' les fichiers de la liste sont par défaut dans le répertoire de l'exe 
                File.Copy(gstrNomFichierConfigXMLPartage, Path.Combine(Application.StartupPath, _
                        Path.GetFileNameWithoutExtension(gstrNomFichierConfigXMLPartage) & "Partage.XML"), _
                        True)
            End If

            '--- Placement des fichiers hors BDD dans la sauvegarde
            Dim strFichier As String = String.Empty
            For Each strFichierSansBDD As String In IO.Directory.GetFiles(Application.StartupPath)
                '----On cherche a ajouté dans le zip les fichiers dans la liste suivante
                strFichier = strFichierSansBDD
                ' Databases are only taken from the data folder, so .accdb files in the startup
                ' folder are skipped here.
                If StrComp(UCase(Path.GetExtension(strFichier)) _
                        , ".ACCDB", CompareMethod.Text) <> 0 Then
                    strFichier = Path.GetFileName(strFichier)

                    If ListeFichiersNormalementPresentDansLaSauvegarde.Contains(UCase(strFichier)) Then
                        FichierZip.ZipAjouterFichier(Path.Combine(Application.StartupPath, strFichier))
                    End If
                End If
            Next
            If FichierZip.ZipCreerFichier Then
            Else
                clsDonneesUtilisateur.textForm = "JalmeRauvegarde  -   Sauvegarde non effectuée."
                clsDonneesUtilisateur.textLabelEnTete = "Problème lors de la sauvegarde."
                clsDonneesUtilisateur.textBouton = "Terminé"
                clsDonneesUtilisateur.textLabelActionEnCours = "Impossible de créer le fichier zip" & _
                    ", un fichier n'est pas présent ou n'est pas accessible."
                clsDonneesUtilisateur.bouttonDialogResult = DialogResult.Abort
                clsDonneesUtilisateur.CurseurDAttente = Cursors.Default
                bgwSauvegarde.ReportProgress(100, clsDonneesUtilisateur)
                If mblnSauvegardeAuto Then
                    Me.Invoke(New MethodInvoker(AddressOf DefinirResultatAbandon))
                End If
                Return False
            End If

            ' suppression des fichiers temporaires
            If File.Exists(Path.Combine(Application.StartupPath, "REG.XML")) Then
                File.Delete(Path.Combine(Application.StartupPath, "REG.XML"))
            End If
            If File.Exists(Path.Combine(Application.StartupPath, "ConfigPartage.XML")) Then
                File.Delete(Path.Combine(Application.StartupPath, "ConfigPartage.XML"))
            End If

            '---insertion du "mot" 'Sauvegarde Suite Entreprise' en fin de fichier
            Dim fileStream As New FileStream(strCheminFichierSauvegarde, FileMode.Open, _
                                            FileAccess.ReadWrite)
            Dim writer As New StreamWriter(fileStream, System.Text.Encoding.Default)

            Try
                fileStream.Position = fileStream.Length
                writer.Write("Sauvegarde Suite Entreprise")
            Catch ex As Exception
                ' Closing the writer also closes the stream before the error is passed up.
                writer.Close()
                Throw New Exception(ex.Message, ex)
            End Try
            writer.Close()
            writer = Nothing

            clsDonneesUtilisateur.textForm = "JalmeRauvegarde  -   La sauvegarde est terminée."
            clsDonneesUtilisateur.textLabelEnTete = "La sauvegarde s'est terminée avec succès."
            clsDonneesUtilisateur.textBouton = "Terminé"
            clsDonneesUtilisateur.textLabelActionEnCours = "Fichier créé : " & strCheminFichierSauvegarde
            clsDonneesUtilisateur.bouttonDialogResult = DialogResult.OK
            bgwSauvegarde.ReportProgress(100, clsDonneesUtilisateur)
            If mblnSauvegardeAuto Then
                Me.DialogResult = DialogResult.OK
            End If


        Catch ex As Exception
            ' A DialogResult of Cancel or a pending cancellation means the user already stopped the
            ' backup, so the error is not shown and the Closing handler restores the .bak.
            If Me.DialogResult = Windows.Forms.DialogResult.Cancel OrElse bgwSauvegarde.CancellationPending Then
                Return False
            Else
                clsDonneesUtilisateur.textForm = "JalmeRauvegarde  -   Sauvegarde non effectuée."
                clsDonneesUtilisateur.textLabelEnTete = "Problème lors de la sauvegarde."
                clsDonneesUtilisateur.textBouton = "Terminé"
                clsDonneesUtilisateur.textLabelActionEnCours = _
                    "Sauvegarde non effectuée. Erreur : " & ex.Message & "."
                clsDonneesUtilisateur.bouttonDialogResult = DialogResult.Abort
                clsDonneesUtilisateur.CurseurDAttente = Cursors.Default
                bgwSauvegarde.ReportProgress(100, clsDonneesUtilisateur)
                If mblnSauvegardeAuto Then
                    Me.Invoke(New MethodInvoker(AddressOf DefinirResultatAbandon))
                End If
                Return False
            End If
        End Try
        'curseur par défaut
        clsDonneesUtilisateur.CurseurDAttente = Cursors.Default
        bgwSauvegarde.ReportProgress(-1, clsDonneesUtilisateur)
        Return True

    End Function

    Private Sub DefinirResultatAbandon()
        Me.DialogResult = DialogResult.Abort
    End Sub

    ' supprime tous les fichiers réalisés
    Private Sub SuppressionSauvegarde()
        ' Puts the previous backup back in place of the partial zip. When no .bak exists (first
        ' backup, or the A: drive), nothing happens and the partial zip stays.
        If File.Exists(strCheminFichierSauvegardeBak) Then
            If File.Exists(strCheminFichierSauvegarde) Then
                File.Delete(strCheminFichierSauvegarde)
            End If
            File.Move(strCheminFichierSauvegardeBak, strCheminFichierSauvegarde)
        End If
    End Sub

    Private Sub FormProgress_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' The help file is expected in the application folder.
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/Sauvegarde_restauration.htm")
        hlpevent.Handled = True

    End Sub

    ''' <summary>
    ''' The result comes from the button, whose DialogResult is set by each progress report, or is
    ''' set directly in auto mode. Cancel stops the worker and restores the .bak once the worker has
    ''' finished. Any other result
    ''' except OK (Abort, None) also restores it. Only OK keeps the new zip, records it and drops
    ''' the .bak.
    ''' </summary>
    Private Sub FormProgress_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = DialogResult.Cancel Then
            bgwSauvegarde.CancelAsync()
            If bgwSauvegarde.IsBusy Then
                e.Cancel = True
                Return
            End If
            SuppressionSauvegarde()

        ElseIf Me.DialogResult <> DialogResult.OK Then
            SuppressionSauvegarde()
        Else

            Dim strInfoSauvegarde(0 To 3) As String
            ' Built from the manual backup folder; it is only read when the backup is not
            ' automatic.
            Dim fileinfoInfoFichierSauvegarde As New FileInfo(Path.Combine(gstrCheminRepertoireSauvegarde, gstrNomFichierSauvegarde))

            '---gestion du fichier BP, on écrit la date, l'endroit, la taille et le nom du fichier à la suite
            If Not mblnSauvegardeAuto Then

                ' Month first with no zero padding, so month 3 day 7 gives "3/7/" followed by the
                ' year.
                strInfoSauvegarde(0) = Today.Month & "/" & Today.Day & "/" & Today.Year  ' date
                strInfoSauvegarde(1) = fileinfoInfoFichierSauvegarde.DirectoryName  'repertoire d'enregistrement
                strInfoSauvegarde(2) = fileinfoInfoFichierSauvegarde.Name  'nom du fichier zip
                strInfoSauvegarde(3) = fileinfoInfoFichierSauvegarde.Length.ToString 'taille du fichier zip

                ' Grows the array to five entries; the order is date, folder, name, size, data
                ' folder.
                ReDim Preserve strInfoSauvegarde(4)
                strInfoSauvegarde(4) = gstrCheminRepertoireDonnees 'repertoire de la base SE_ETEW.accdb
                GestionFichiersIniCreerFichierINIBPSauve(strInfoSauvegarde)

            End If

            'suppression du fichier .bak
            If File.Exists(strCheminFichierSauvegardeBak) Then
                File.Delete(strCheminFichierSauvegardeBak)
            End If
        End If

    End Sub

    Private Sub FormProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The skins are registered before the main form's skin name is applied to this form.
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()

        Me.LookAndFeel.SetSkinStyle(My.Forms.FormAccueilJalmeRauve2009.DefaultLookAndFeel1.LookAndFeel.ActiveSkinName)

        ' Shown and painted before the worker starts, so the window appears during the backup.
        Me.Visible = True
        Me.Refresh()

        If Not mblnSauvegardeAuto Then
            strCheminFichierSauvegarde = Path.Combine(gstrCheminRepertoireSauvegarde, gstrNomFichierSauvegarde)
            ' Same folder with the extension replaced, for example backup.zip gives backup.bak.
            strCheminFichierSauvegardeBak = Path.Combine(gstrCheminRepertoireSauvegarde, Path.GetFileNameWithoutExtension(Path.Combine(gstrCheminRepertoireSauvegarde, gstrNomFichierSauvegarde))) & ".bak"
        Else
            strCheminFichierSauvegarde = Path.Combine(gstrCheminRepertoireSauvegardeAuto, gstrNomFichierSauvegarde)
            strCheminFichierSauvegardeBak = Path.Combine(gstrCheminRepertoireSauvegardeAuto, Path.GetFileNameWithoutExtension(Path.Combine(gstrCheminRepertoireSauvegardeAuto, gstrNomFichierSauvegarde))) & ".bak"
        End If

        ' Reset so that a close before the worker finishes is treated as neither OK nor Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.None
        'insertion du code nécessaire dans l'event DoWork
        bgwSauvegarde.RunWorkerAsync()

    End Sub

    Private Sub FichierZip_AvancementZipBytes(ByVal sender As Object, ByVal e As Xceed.FileSystem.ByteProgressionEventArgs) _
    Handles FichierZip.AvancementZipBytes
        ' Percentage of all bytes processed, for example 512 of 2048 gives 25.
        Dim doublePourcentRestaurationFichier As Double = (Int64.Parse(e.AllFilesBytes.Processed.ToString) _
            / Int64.Parse(e.AllFilesBytes.Total.ToString)) * 100
        bgwSauvegarde.ReportProgress(CInt(doublePourcentRestaurationFichier))

        'Vérification que l'utilisateur veut arrêter la sauvegarde.
        'event pour la gestion de l'annulation
        If bgwSauvegarde.CancellationPending = True Then
            ' This is where a pending cancellation is handed to the zip operation.
            e.UserData = True
        End If

    End Sub

    Private Sub FichierZip_AvancementZipItems(ByVal sender As Object, ByVal e As Xceed.FileSystem.ItemProgressionEventArgs) _
    Handles FichierZip.AvancementZipItems

        If Not e.AllItems Is Nothing Then

            If Int32.Parse(e.AllItems.Processed.ToString) <> 0 Then
                ' UserData holds the file names in the order they are zipped. Processed counts
                ' finished items, so the item just done is at index Processed - 1; a count of 0 is
                ' skipped to avoid index -1.
                Dim strTabFichier() As String = CType(e.UserData, String())
                clsDonneesUtilisateur.textLabelActionEnCours = _
                    strTabFichier(Int32.Parse(e.AllItems.Processed.ToString) - 1)
                bgwSauvegarde.ReportProgress(-1, clsDonneesUtilisateur)
            End If
        End If

    End Sub

    Private Sub FichierZip_DisqueSuivant(ByVal sender As Object, ByVal e As Xceed.Zip.DiskRequiredEventArgs) Handles FichierZip.DisqueSuivant
        Dim dlgRetourvbcomp As DialogResult

        ' Asks again for as long as the target file still exists, meaning the disk was not
        ' changed. OK keeps asking; Cancel makes the disk request fail.
        While File.Exists(strCheminFichierSauvegarde)
            dlgRetourvbcomp = MessageBox.Show("Insérer un autre disque.", "Disque requis", MessageBoxButtons.OKCancel)
            If dlgRetourvbcomp = DialogResult.OK Then
                e.Action = DiskRequiredAction.Continue
            Else
                e.Action = DiskRequiredAction.Fail
                Exit Sub
            End If
        End While

    End Sub

    Private Sub bgwSauvegarde_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwSauvegarde.DoWork
        ' A failed or cancelled backup marks the worker result as cancelled.
        If CreationSauvegarde() = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub bgwSauvegarde_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwSauvegarde.ProgressChanged
        ' -1 means a text-only update that leaves the bar unchanged.
        If e.ProgressPercentage <> -1 Then
            ProgressBarSauvegarde.Properties.Minimum = 0
            ProgressBarSauvegarde.EditValue = e.ProgressPercentage
        End If
        ' e.userstate contient le label et le texte d'en tete
        If Not IsNothing(e.UserState) Then
            Dim donne As clsDonneesAAfficher = CType(e.UserState, clsDonneesAAfficher)
            lblAvertissementUtilisateur.Text = donne.textLabelActionEnCours
            lblEnTete.Text = donne.textLabelEnTete
            btnAnnulerQuitter.Text = donne.textBouton
            ' Cancel while running, Abort on failure, OK on success; clicking the button closes
            ' the form with this value.
            btnAnnulerQuitter.DialogResult = donne.bouttonDialogResult
            Me.Text = donne.textForm
        End If

        ' The cursor is read from the shared instance rather than from UserState, so it is applied
        ' even on reports that carry no state.
        If Not IsNothing(clsDonneesUtilisateur.CurseurDAttente) Then
            Me.Cursor = clsDonneesUtilisateur.CurseurDAttente
        End If

        'on rafraichie les données du form (tout)
        ProgressBarSauvegarde.Refresh()
        lblAvertissementUtilisateur.Refresh()
        lblEnTete.Refresh()
        btnAnnulerQuitter.Refresh()

    End Sub

    Private Sub bgwSauvegarde_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwSauvegarde.RunWorkerCompleted
        ' In manual mode the form stays open until the user clicks the button, unless the user
        ' already asked to cancel.
        If mblnSauvegardeAuto OrElse bgwSauvegarde.CancellationPending Then
            Me.Close()
        End If
    End Sub

End Class
