' Adds a file browser to FormMandatDD for choosing a scanned mandate or an attachment from disk.
' LoadFileBrowser runs first: it restores the last folder, fills the drive list, loads the known
' quick hashes into dicHashRapide, then lists the folder and starts the auto-refresh timer.
' LoadCurrentPath is the hub that every navigation, checkbox and refresh calls: it repairs
' strCurrentPath, fills lvBrowse and records intNbDir and intNbFile. TimerCheck_Tick recounts the
' folder with the same filters and reloads when a count changes. Double-clicking a file sends it
' to LoadFilePreview, which shows it, reads its bytes into btFile and checks the size limit.
Imports System.IO
Imports DevExpress.XtraEditors
Imports TurboDLL

Partial Public Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region

#Region "Load"

    ''' <summary>
    ''' Sets up the browser for the selected module. The hash dictionary must be filled before
    ''' LoadCurrentPath runs, because the hide filter looks files up in it.
    ''' </summary>
    Private Sub LoadFileBrowser()
        ' The SEPA modules and the TSS module each keep their own last folder and their own hide
        ' setting, so the two kinds of browsing do not overwrite each other.
        Select Case TurboDLL.General.gstrModuleSelectionne
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strCurrentPath = My.Settings.Preference.LastPathMandatTurboBrowser

                CheckEditHide.Checked = My.Settings.Preference.CacherMandatConnu
            Case AccesModules.ListeModule.ModuleTSS.ValeurModule
                strCurrentPath = My.Settings.Preference.LastPathPieceJointeTurboBrowser

                CheckEditHide.Checked = My.Settings.Preference.CacherPieceJointeConnue
        End Select

        '+►Alimentation des lecteurs + Sélection du lecteur C:\
        Dim DriveLetter As DriveInfo

        Try
            ' blnChargement stops cbLecteur_SelectedIndexChanged from reloading the folder while
            ' the combo is being filled and selected from code.
            blnChargement = True
            For Each DriveLetter In DriveInfo.GetDrives
                cbLecteur.Properties.Items.Add(New LectureEtRaccourci(DriveLetter.Name, DriveLetter.Name))
            Next

            ' Besides the drive roots, two shortcuts point at the user's Documents and Desktop
            ' folders. Their display text differs from their path.
            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("Mes Documents", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)))
            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("Bureau", Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)))

            cbLecteur.SelectedItem = New LectureEtRaccourci("C:\", "C:\")
            blnChargement = False
        Catch ex As Exception
            ' If listing the drives fails, C:\ is still offered so that the combo is never empty.
            ' LoadCurrentPathLetter then clears blnChargement.
            cbLecteur.Properties.Items.Add(New LectureEtRaccourci("C:\", "C:\"))
        End Try

        ' Moves the combo onto the drive of the restored path. Without this, the combo would keep
        ' showing C:\.
        LoadCurrentPathLetter()

        ' A stored folder may have been deleted or may sit on a drive that has been removed. The
        ' loop climbs parent by parent, so D:\Scans\Lot\Ancien becomes D:\Scans\Lot, and then
        ' D:\Scans if that folder exists.
        If Not Directory.Exists(strCurrentPath) Then
            Dim PathParent As DirectoryInfo

            Do
                PathParent = Directory.GetParent(strCurrentPath)

                If PathParent IsNot Nothing Then
                    strCurrentPath = PathParent.FullName
                End If

            Loop Until PathParent Is Nothing OrElse strCurrentPath.Length <= 2 OrElse Directory.Exists(strCurrentPath)

            ' The climb can end without finding an existing folder, for example on a missing drive
            ' where D:\ has no parent. The application folder is then used.
            If Not Directory.Exists(strCurrentPath) Then
                strCurrentPath = My.Application.Info.DirectoryPath
            End If
        End If

        TextEditCurrentPath.Text = strCurrentPath

        If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule OrElse _
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD Then
            ' Every mandate's quick hash is loaded once. When a hash appears twice, the first ID
            ' read is the one kept.
            Dim dtMandats As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID, HASH_RAPIDE FROM MANDATS", BaseDeDonnees.ListeBDD.MANDATS, True, Nothing, -1, Nothing, Nothing)

            For Each drMandat As DataRow In dtMandats.Rows
                If Not dicHashRapide.ContainsKey(TurboDLL.General.TransformeCStr(drMandat("HASH_RAPIDE"), False, True)) Then
                    dicHashRapide.Add(TurboDLL.General.TransformeCStr(drMandat("HASH_RAPIDE"), False, True), TurboDLL.General.TransformeCInt(drMandat("ID"), 0))
                End If
            Next

        ElseIf TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTSS.ValeurModule Then
            ' In the TSS module, the checkbox hides files already attached to a flow, and the
            ' hashes come from the PIECE_JOINTE table in the LOG database.
            CheckEditHide.Text = "Cacher les fichiers déjà associés à un flux"
            Dim dtPieceJointe As DataTable = BaseDeDonnees.RecupererDonneesBase("SELECT ID, HASH_RAPIDE_PJ FROM PIECE_JOINTE ", BaseDeDonnees.ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)

            For Each drPJ As DataRow In dtPieceJointe.Rows
                If Not dicHashRapide.ContainsKey(TurboDLL.General.TransformeCStr(drPJ("HASH_RAPIDE_PJ"), False, True)) Then
                    dicHashRapide.Add(TurboDLL.General.TransformeCStr(drPJ("HASH_RAPIDE_PJ"), False, True), TurboDLL.General.TransformeCInt(drPJ("ID"), 0))
                End If
            Next
        End If

        ' The first listing runs without preserving a selection, because no file has been picked
        ' yet.
        LoadCurrentPath()

        '-►Initialisation du timer de rafraichissement auto du TurboBrowser pour l'arborescence collé
        Dim FichierINI As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")

        ' The refresh timer runs unless GENERAL/MajAutoTurboBrowser in RalreRex.ini turns it off.
        ' When the entry is missing it runs.
        If FichierINI.LireINI("GENERAL", "MajAutoTurboBrowser", "True") Then
            TimerCheck.Start()
        End If
    End Sub

#End Region

#Region "Interface"

    ''' <summary>
    ''' Goes one level up. At a root, GetParent returns Nothing, so the path stays as it is and the
    ''' folder is simply listed again.
    ''' </summary>
    Private Sub sbUp_Click(sender As Object, e As EventArgs) Handles sbUp.Click
        Dim di As DirectoryInfo = Directory.GetParent(strCurrentPath)

        If di IsNot Nothing Then
            strCurrentPath = di.FullName
        End If

        LoadCurrentPath()
    End Sub

    Private Sub lvBrowse_DoubleClick(sender As Object, e As EventArgs) Handles lvBrowse.DoubleClick
        ' This flag is set before the selection check. Any double-click, or a press of
        ' Sélectionner, therefore marks the scanned mandate as changed.
        blnIsMandatDematModifie = True

        If lvBrowse.SelectedItems.Count > 0 Then

            Dim strPathTest As String = strCurrentPath & "\" & lvBrowse.SelectedItems(0).Text
            ' Collapses doubled separators everywhere except the first character. A UNC prefix
            ' such as \\server survives, while "C:\" & "\" & "scan.pdf" gives C:\\scan.pdf, which
            ' becomes C:\scan.pdf.
            strPathTest = strPathTest.Substring(0, 1) & strPathTest.Substring(1).Replace("\\", "\")

            If System.IO.File.Exists(strPathTest) Then
                strSelectedFile = strPathTest
                LoadFilePreview(strSelectedFile)
            ElseIf Directory.Exists(strPathTest) Then
                ' Entering a folder makes it the current path and stores it as the module's last
                ' folder in the settings.
                strCurrentPath = strPathTest

                LoadCurrentPath()

                Select Case TurboDLL.General.gstrModuleSelectionne
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        My.Settings.Preference.LastPathMandatTurboBrowser = strCurrentPath
                    Case AccesModules.ListeModule.ModuleTSS.ValeurModule
                        My.Settings.Preference.LastPathPieceJointeTurboBrowser = strCurrentPath
                End Select

            Else
                ' The item no longer exists on disk, so the list is reloaded to drop it.
                LoadCurrentPath()
            End If
        End If
    End Sub

    Private Sub sbSelectionner_Click(sender As Object, e As EventArgs) Handles sbSelectionner.Click
        ' Reuses the double-click logic. The handler never reads sender or e, so passing Nothing
        ' is harmless.
        lvBrowse_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub cbLecteur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLecteur.SelectedIndexChanged
        If blnChargement = True Then Exit Sub

        ' The selected item's Valeur holds the real path, such as a drive root or the Documents
        ' folder. The text box and strCurrentPath both take that path.
        TextEditCurrentPath.Text = If(cbLecteur.SelectedItem IsNot Nothing, TurboDLL.General.TransformeCStr(CType(cbLecteur.SelectedItem, LectureEtRaccourci).Valeur, False, True), Nothing)
        strCurrentPath = TextEditCurrentPath.Text

        LoadCurrentPath()
    End Sub

    Private Sub sbRefresh_Click(sender As Object, e As EventArgs) Handles sbRefresh.Click
        ' Uses whatever path the user typed. The drive combo is resynced to it, and the current
        ' file stays selected if it is still listed.
        strCurrentPath = TextEditCurrentPath.Text
        LoadCurrentPathLetter()
        LoadCurrentPath(True)
    End Sub

    ''' <summary>
    ''' Handles F5 and Escape from the list, the path box and the form itself. F5 keeps the
    ''' selection. Escape closes the form with Cancel.
    ''' </summary>
    Private Sub FormTurboBrowser_KeyPress(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvBrowse.KeyDown, TextEditCurrentPath.KeyDown, Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            LoadCurrentPath(True)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    Private Sub TimerCheck_Tick(sender As Object, e As EventArgs) Handles TimerCheck.Tick
        ' Skips the tick while LoadCurrentPath is filling the list, so half-built counts are never
        ' compared.
        If blnLoadEnCours = True Then Exit Sub

        If Not Directory.Exists(strCurrentPath) Then
            ' A folder that has disappeared is handled by LoadCurrentPath, which alerts the user
            ' and climbs to a parent.
            LoadCurrentPath()
            Exit Sub
        End If

        'Si Nbr de dir différent alors rafraichissement
        Dim currentNbDir = Directory.GetDirectories(strCurrentPath).Length
        If currentNbDir <> intNbDir Then
            LoadCurrentPath(True)
            Exit Sub
        End If

        ' The file count below repeats the filtering in LoadCurrentPath step by step, so that it
        ' matches intNbFile. If one side is changed and the other is not, the counts differ and
        ' every tick triggers a reload.
        Dim currentNbFile = 0
        Dim blnTrierMandatParCorrespondance As Boolean = CheckEditTrierCorrespondance.Checked
        Dim lstFile As New List(Of String)(Directory.GetFiles(strCurrentPath))

        If blnTrierMandatParCorrespondance = True Then
            Dim lstParam As New List(Of String)

            If Not TurboDLL.General.IsEmpty(lueCodeDestinataire.Text, True) Then
                lstParam.Add(lueCodeDestinataire.Text)
            End If

            If Not TurboDLL.General.IsEmpty(lueCompteDestinataire.Text, True) Then
                lstParam.Add(lueCompteDestinataire.Text)
            End If

            If Not TurboDLL.General.IsEmpty(txtRaisonSociale.Text, True) Then
                lstParam.Add(txtRaisonSociale.Text.Trim)
            End If

            If Not TurboDLL.General.IsEmpty(teRefMandat.Text, True) Then
                lstParam.Add(teRefMandat.Text.Trim)
            End If

            TrierFileParCorrespondance(lstFile, lstParam)
        End If

        ' When hiding is on, every file is hashed again on each tick, so files that become known,
        ' or stop being known, change the count.
        For Each strFilePath In lstFile
            If CheckEditHide.Checked = True Then
                If Not dicHashRapide.ContainsKey(GestionDesFichiers.CalculHashRapideFichier(strFilePath, "")) Then
                    currentNbFile += 1
                End If
            Else
                currentNbFile += 1
            End If
        Next

        If currentNbFile <> intNbFile Then
            LoadCurrentPath(True)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Cycles the view through LargeIcon, SmallIcon and List, skipping Details. Any value from List
    ''' upward, including Tile, wraps back to LargeIcon.
    ''' </summary>
    Private Sub sbAffichage_Click(sender As Object, e As EventArgs)
        If lvBrowse.View >= View.List Then
            lvBrowse.View = View.LargeIcon
        Else
            lvBrowse.View += 1

            If lvBrowse.View = View.Details Then
                lvBrowse.View += 1
            End If
        End If
    End Sub

#End Region

#Region "Check"

    ''' <summary>
    ''' Either checkbox changes which files are visible. The list is rebuilt at once and the
    ''' selection is kept if the file is still shown.
    ''' </summary>
    Private Sub CheckEditHide_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditHide.CheckedChanged
        LoadCurrentPath(True)
    End Sub

    Private Sub CheckEditTrierCorrespondance_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTrierCorrespondance.CheckedChanged
        LoadCurrentPath(True)
    End Sub

#End Region

#Region "Sauvegarde"

    ''' <summary>
    ''' Unlinks the scanned document from the mandate being edited. The stored scan is deleted only
    ''' when one was already associated, that is when drMandatDemat is set.
    ''' </summary>
    Private Sub sbSupprimer_Click(sender As Object, e As EventArgs) Handles sbSupprimer.Click
        Dim dR As DialogResult = XtraMessageBox.Show("Souhaitez-vous supprimer ce mandat numérisé ?", "Supprimer le mandat numérisé", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If dR = DialogResult.Yes Then
            If drMandatDemat IsNot Nothing Then '###Si c'est une modification
                DebitDirect.SuppressionMandatDemat(strIdMandatAssocie)

                strIdMandatAssocie = Nothing
            End If

            ' The MANDAT row's link is cleared in every case. The database is chosen by blnIsB2b,
            ' and the ID comes from intMandatAModifier.
            BaseDeDonnees.ExecuterRequete("UPDATE MANDAT SET ID_MANDAT_DEMAT = NULL WHERE ID_MANDAT = " & intMandatAModifier, _
                 If(blnIsB2b = True, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD), True, Nothing, True, -1, Nothing)

            ' The preview area is reset to the "select a mandate" prompt, and the view and delete
            ' buttons are hidden until a new file is chosen.
            drMandatDemat = Nothing

            lblType_Value.Text = ""
            lblTaille_Value.Text = ""

            sbSupprimer.Visible = False
            sbVisualiser.Visible = False

            lblMsg.Text = "Veuillez sélectionner un mandat numérisé"
            peImageMandat.Image = My.Resources.ajouter_mandat_demat

            lblMsg.Visible = True
            peImageMandat.Visible = True

            WebBrowserVisu.Visible = False

            strSelectedFile = Nothing
        End If
    End Sub

#End Region

#Region "Fonctions"

    ''' <summary>
    ''' Shows the file and its type, reads its bytes into btFile for saving, and shows the size. The
    ''' view and delete buttons appear only when the file could be read and is within the size
    ''' limit.
    ''' </summary>
    Private Sub LoadFilePreview(ByVal strFilePath As String)
        'Si c'est une image alors la preview sera sous le format WEB
        If IsApercuFichierSupporte(strSelectedFile) = True Then
            ' Previewable files are rendered through a file URI in the embedded browser. Other
            ' files get the unknown-format picture and their file name instead.
            WebBrowserVisu.Url = New Uri(strSelectedFile)

            lblMsg.Visible = False
            peImageMandat.Visible = False
            WebBrowserVisu.Visible = True
        Else
            WebBrowserVisu.Visible = False

            lblMsg.Text = "Aperçu de ce type de fichier impossible" & vbNewLine & _
                "Fichier : " & IO.Path.GetFileName(strFilePath)

            peImageMandat.Image = My.Resources.mandat_format_inconnu

            lblMsg.Visible = True
            peImageMandat.Visible = True
        End If

        lblType_Value.Text = IO.Path.GetExtension(strSelectedFile).ToUpper.Replace(".", "")

        '###Gestion du contenu et visu
        Try
            ' The whole file is read into memory here. A locked or unreadable file throws, and the
            ' catch resets the preview.
            Using fs As New System.IO.FileStream(strFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                btFile = TurboDLL.General.ReadAllBytesFromStream2(fs)
            End Using

            ' Files larger than TSS.gintTailleMaxMandatNumerise are rejected with alert 89698, and
            ' the panel returns to its empty state.
            If btFile.Length > TSS.gintTailleMaxMandatNumerise Then '##### Lancement de la vérification sur la limite de la taille des fichiers
                'Gestion de l'erreur
                Alerte1.AlerteAfficherMessage(89698, "", "", "")

                WebBrowserVisu.Visible = False

                lblType_Value.Text = ""
                lblTaille_Value.Text = ""

                lblMsg.Text = "Veuillez sélectionner un mandat numérisé"

                peImageMandat.Image = My.Resources.ajouter_mandat_demat

                lblMsg.Visible = True
                peImageMandat.Visible = True

                sbVisualiser.Visible = False
                sbSupprimer.Visible = False

                Exit Sub
            End If

            ' Sizes use powers of 1000 and are rounded to two decimals: 850 shows as "850 bytes",
            ' 1500 as "1.5 Ko", and 2345678 as "2.35 Mo".
            If btFile.Length < 1000 Then
                lblTaille_Value.Text = btFile.Length & " bytes"
            ElseIf btFile.Length >= 1000 AndAlso btFile.Length < 1000000 Then
                lblTaille_Value.Text = Math.Round(btFile.Length / 1000, 2) & " Ko"
            Else
                lblTaille_Value.Text = Math.Round(btFile.Length / 1000000, 2) & " Mo"
            End If

        Catch ex As Exception
            WebBrowserVisu.Visible = False

            lblType_Value.Text = ""
            lblTaille_Value.Text = ""

            lblMsg.Text = "Veuillez sélectionner un autre mandat numérisé"

            peImageMandat.Image = My.Resources.ajouter_mandat_demat

            lblMsg.Visible = True
            peImageMandat.Visible = True

            sbVisualiser.Visible = False

            Exit Sub
        End Try

        sbVisualiser.Visible = True
        sbSupprimer.Visible = True
    End Sub

    ''' <summary>
    ''' Rebuilds lvBrowse for strCurrentPath: folders first, then files after the optional
    ''' correspondence filter and the hide filter. intNbDir and intNbFile record what was listed,
    ''' for the timer. When blnPreserveSelectedFile is True, the previously selected file is
    ''' selected again.
    ''' </summary>
    Public Sub LoadCurrentPath(Optional ByVal blnPreserveSelectedFile As Boolean = False)
        ' Blocks TimerCheck_Tick until the list is complete.
        blnLoadEnCours = True

        Dim blnGestionImageOK As Boolean = False, blnTriOK As Boolean
        Dim lstFile As List(Of String)
        Dim strSelectedFileSav As String = strSelectedFile

        blnTriOK = False
        'Teste si le dossier courant est accessible
        Try
            ' Directory.Exists can be True for a folder the user cannot read. Listing it proves
            ' that access works.
            Directory.GetDirectories(strCurrentPath)
            blnTriOK = True
        Catch Ex As Exception
        End Try

        If Not Directory.Exists(strCurrentPath) OrElse blnTriOK = False Then
            ' The unreachable-folder alert is shown before climbing. The climb stops at three
            ' characters, the length of a root such as C:\.
            Alerte1.AlerteAfficherMessage(89750, "", "", "")

            Dim PathParent As DirectoryInfo

            ' Walks up toward the root until an existing folder is found, only the drive root is left
            ' or the folder has no parent (a share that is gone).
            Do
                PathParent = Directory.GetParent(strCurrentPath)

                If PathParent IsNot Nothing Then
                    strCurrentPath = PathParent.FullName
                End If

            Loop Until PathParent Is Nothing OrElse strCurrentPath.Length <= 3 OrElse Directory.Exists(strCurrentPath)

            If Not Directory.Exists(strCurrentPath) Then
                strCurrentPath = My.Application.Info.DirectoryPath

                ' When the climb falls back to the application folder, the drive combo is moved to
                ' that folder's drive.
                LoadCurrentPathLetter()
            End If
        End If

        TextEditCurrentPath.Text = strCurrentPath

        lvBrowse.Items.Clear()

        intNbDir = 0

        For Each strDirectoryPath In Directory.GetDirectories(strCurrentPath)
            '+►Files
            If Not ImageCollectionIconSmall.Images.Keys.Contains("Directory") Then
                ImageCollectionIconSmall.Images.Add("Directory", My.Resources.folder_closed)
            End If

            If Not ImageCollectionIconLarge.Images.Keys.Contains("Directory") Then
                ImageCollectionIconLarge.Images.Add("Directory", My.Resources.folder_closed)
            End If

            If Not ImageCollectionIconSmall.Images.Keys.Contains("File") Then
                ImageCollectionIconSmall.Images.Add("File", My.Resources.file_16_16)
            End If

            If Not ImageCollectionIconLarge.Images.Keys.Contains("File") Then
                ImageCollectionIconLarge.Images.Add("File", My.Resources.file_16_16)
            End If

            Dim lvi As New ListViewItem(IO.Path.GetFileName(strDirectoryPath), ImageCollectionIconSmall.Images.IndexOfKey("Directory"))

            Dim di As DirectoryInfo = New DirectoryInfo(strDirectoryPath)

            lvi.Name = IO.Path.GetFileName(strDirectoryPath)
            ' The sub-item order is date, type, size, which is the column order. Folders show
            ' "Répertoire" and an empty size.
            lvi.SubItems.Add(di.LastWriteTime.ToString("yyyy/MM/dd H:mm:ss"))
            lvi.SubItems.Add("Répertoire")
            lvi.SubItems.Add("")

            lvBrowse.Items.Add(lvi)

            intNbDir = intNbDir + 1
        Next

        intNbFile = 0
        Dim blnTrierMandatParCorrespondance As Boolean = CheckEditTrierCorrespondance.Checked

        lstFile = New List(Of String)(Directory.GetFiles(strCurrentPath))

        If blnTrierMandatParCorrespondance = True Then
            Dim lstParam As New List(Of String)

            If Not TurboDLL.General.IsEmpty(lueCodeDestinataire.Text, True) Then
                lstParam.Add(lueCodeDestinataire.Text)
            End If

            If Not TurboDLL.General.IsEmpty(lueCompteDestinataire.Text, True) Then
                lstParam.Add(lueCompteDestinataire.Text)
            End If

            If Not TurboDLL.General.IsEmpty(txtRaisonSociale.Text, True) Then
                lstParam.Add(txtRaisonSociale.Text.Trim)
            End If

            If Not TurboDLL.General.IsEmpty(teRefMandat.Text, True) Then
                lstParam.Add(teRefMandat.Text.Trim)
            End If

            TrierFileParCorrespondance(lstFile, lstParam)
        End If

        ' The file branches differ only in the hash check. A file whose quick hash is already in
        ' dicHashRapide is skipped and not counted.
        For Each strFilePath In lstFile
            If CheckEditHide.Checked = True Then
                If Not dicHashRapide.ContainsKey(GestionDesFichiers.CalculHashRapideFichier(strFilePath, "")) Then
                    ' Icons are cached per extension, so every .pdf file uses the icon taken from
                    ' the first .pdf file seen.
                    If Not ImageCollectionIconSmall.Images.Keys.Contains(IO.Path.GetExtension(strFilePath)) Then
                        ' After the first failed icon extraction in a pass, later new extensions
                        ' get the generic icon without another attempt. If a.xyz fails, a later
                        ' b.abc is not extracted.
                        If blnGestionImageOK = False Then
                            Try
                                ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), Icon.ExtractAssociatedIcon(strFilePath).ToBitmap)
                            Catch ex As Exception
                                ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)

                                blnGestionImageOK = True
                            End Try
                        Else
                            ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)
                        End If
                    End If

                    If Not ImageCollectionIconLarge.Images.Keys.Contains(IO.Path.GetExtension(strFilePath)) Then
                        If blnGestionImageOK = False Then
                            Try
                                ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), Icon.ExtractAssociatedIcon(strFilePath).ToBitmap)
                            Catch ex As Exception
                                ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)

                                blnGestionImageOK = True
                            End Try
                        Else
                            ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)
                        End If
                    End If

                    Dim fiImported As New FileInfo(strFilePath)

                    Dim lvi As New ListViewItem(IO.Path.GetFileName(strFilePath), ImageCollectionIconSmall.Images.IndexOfKey(IO.Path.GetExtension(strFilePath)))
                    lvi.Name = IO.Path.GetFileName(strFilePath)
                    lvi.SubItems.Add(fiImported.LastWriteTime.ToString("yyyy/MM/dd H:mm:ss"))
                    lvi.SubItems.Add(IO.Path.GetExtension(strFilePath).Replace(".", ""))

                    If fiImported.Length < 1000 Then
                        lvi.SubItems.Add(fiImported.Length & " bytes")
                    ElseIf fiImported.Length >= 1000 AndAlso fiImported.Length < 1000000 Then
                        lvi.SubItems.Add(Math.Round(fiImported.Length / 1000, 2) & " Ko")
                    Else
                        lvi.SubItems.Add(Math.Round(fiImported.Length / 1000000, 2) & " Mo")
                    End If

                    lvBrowse.Items.Add(lvi)

                    ' Only listed files are counted, so intNbFile matches what TimerCheck_Tick
                    ' counts with the same filters.
                    intNbFile = intNbFile + 1
                End If
            Else
                If Not ImageCollectionIconSmall.Images.Keys.Contains(IO.Path.GetExtension(strFilePath)) Then
                    If blnGestionImageOK = False Then
                        Try
                            ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), Icon.ExtractAssociatedIcon(strFilePath).ToBitmap)
                        Catch ex As Exception
                            ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)

                            blnGestionImageOK = True
                        End Try
                    Else
                        ImageCollectionIconSmall.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)
                    End If
                End If

                If Not ImageCollectionIconLarge.Images.Keys.Contains(IO.Path.GetExtension(strFilePath)) Then
                    If blnGestionImageOK = False Then
                        Try
                            ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), Icon.ExtractAssociatedIcon(strFilePath).ToBitmap)
                        Catch ex As Exception
                            ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)

                            blnGestionImageOK = True
                        End Try
                    Else
                        ImageCollectionIconLarge.Images.Add(IO.Path.GetExtension(strFilePath), My.Resources.file_16_16)
                    End If
                End If

                Dim fiImported As New FileInfo(strFilePath)

                Dim lvi As New ListViewItem(IO.Path.GetFileName(strFilePath), ImageCollectionIconSmall.Images.IndexOfKey(IO.Path.GetExtension(strFilePath)))
                lvi.Name = IO.Path.GetFileName(strFilePath)
                lvi.SubItems.Add(fiImported.LastWriteTime.ToString("yyyy/MM/dd H:mm:ss"))
                lvi.SubItems.Add(IO.Path.GetExtension(strFilePath).Replace(".", ""))

                If fiImported.Length < 1000 Then
                    lvi.SubItems.Add(fiImported.Length & " bytes")
                ElseIf fiImported.Length >= 1000 AndAlso fiImported.Length < 1000000 Then
                    lvi.SubItems.Add(Math.Round(fiImported.Length / 1000, 2) & " Ko")
                Else
                    lvi.SubItems.Add(Math.Round(fiImported.Length / 1000000, 2) & " Mo")
                End If

                lvBrowse.Items.Add(lvi)

                intNbFile = intNbFile + 1
            End If
        Next

        ' Cleared before reselecting, because only the list filling must be shielded from the
        ' timer.
        blnLoadEnCours = False

        ' Reselects only a file that still exists in the current folder. The folder comparison
        ' ignores case, so c:\scans matches C:\Scans.
        If blnPreserveSelectedFile = True AndAlso File.Exists(strSelectedFileSav) AndAlso IO.Path.GetDirectoryName(strSelectedFileSav).ToUpper = strCurrentPath.ToUpper Then
            Try
                ' Items are looked up by their Name, the file name. If the file is hidden by a
                ' filter the lookup fails, and the empty catch leaves nothing selected.
                lvBrowse.Items(IO.Path.GetFileName(strSelectedFileSav)).EnsureVisible()
                lvBrowse.SelectedIndices.Add(lvBrowse.Items.IndexOf(lvBrowse.Items(IO.Path.GetFileName(strSelectedFileSav))))
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Selects the drive entry that matches strCurrentPath without reloading, by raising
    ''' blnChargement.
    ''' </summary>
    Private Sub LoadCurrentPathLetter()
        blnChargement = True

        ' UNC paths have no drive letter, so the combo keeps its previous entry.
        If strCurrentPath.StartsWith("\\") = False Then
            Try
                ' Takes everything up to and including the first backslash, so D:\Scans\Lot gives
                ' D:\.
                Dim strCurrentLetter As String = strCurrentPath.Substring(0, strCurrentPath.IndexOf("\") + 1)
                cbLecteur.SelectedItem = New LectureEtRaccourci(strCurrentLetter, strCurrentLetter)
            Catch ex As Exception
            End Try
        End If

        blnChargement = False
    End Sub

    '! Fonction trier mandat 
    Private Sub TrierFileParCorrespondance(ByRef lstFile As List(Of String), ByVal lstParam As List(Of String))
        ' The list is left untouched when there are no criteria, no list, or fewer than two files.
        ' A single file therefore stays visible even if it matches nothing.
        If lstParam IsNot Nothing Then
            If lstParam.Count = 0 Then
                Exit Sub
            End If

            If lstFile Is Nothing Then
                Exit Sub
            End If

            If lstFile.Count < 2 Then
                Exit Sub
            End If

            Dim lstFM As New List(Of FileMark)
            Dim intNbFileMark As Integer
            Dim blnIsImportant As Boolean

            ' Each file name, without its extension, is scored against every criterion and the
            ' marks are summed. Only files whose blnIsImportant flag is True after those calls are
            ' kept.
            For Each strFile In lstFile
                intNbFileMark = 0
                blnIsImportant = False

                For Each strParam In lstParam
                    intNbFileMark += Ressemblance(strParam, IO.Path.GetFileNameWithoutExtension(strFile), blnIsImportant)
                Next

                If blnIsImportant = True Then
                    lstFM.Add(New FileMark(strFile, intNbFileMark))
                End If
            Next

            ' The list is rebuilt from the kept files. The summed score stays in FileMark.Mark.
            lstFile.Clear()

            ' The kept files are written back in their original directory order.
            For Each FM As FileMark In lstFM
                lstFile.Add(FM.FileName)

            Next
        End If
    End Sub

#End Region


End Class
