' A dialog for picking a file on disk for one of two modules. Load restores that module's last
' folder and hide option from the user settings, fills the drive combo, climbs to a folder that
' exists, and reads the quick hashes already stored in the database into dicHashRapide.
' LoadCurrentPath then lists the subfolders and files. When the hide box is ticked it leaves out
' every file whose quick hash is already known, and it records the counts that TimerCheck_Tick
' compares to decide on an automatic reload. Double-clicking a file closes the form with OK, which
' saves the folder and the option; the caller then reads SelectedFile.
Imports System.IO
Imports TurboDLL
Public Class FormTurboBrowser
    Dim strCurrentPath As String = ""
    ''' <summary>
    ''' Quick hash to database ID, filled once in Load. Only the keys are read here, to hide files.
    ''' When several rows share a hash, the first ID is kept.
    ''' </summary>
    Dim dicHashRapide As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Module value given to the constructor. It selects the settings keys, the SQL query and the
    ''' captions; any other value restores nothing and leaves dicHashRapide empty, so nothing is
    ''' hidden.
    ''' </summary>
    Private strModuleConcerne As String = ""

    ''' <summary>
    ''' Full path of the highlighted list item. It is cleared when the form closes without OK, so
    ''' SelectedFile is then empty.
    ''' </summary>
    Dim strSelectedFile As String = ""

    ''' <summary>
    ''' Subfolder count from the last LoadCurrentPath, compared by TimerCheck_Tick.
    ''' </summary>
    Dim intNbDir As Integer = 0

    ''' <summary>
    ''' True while code itself changes cbLecteur.SelectedItem, so cbLecteur_SelectedIndexChanged
    ''' does not reload the list.
    ''' </summary>
    Dim blnChargement As Boolean = True

    ''' <summary>
    ''' Files listed by the last LoadCurrentPath after the hide filter. The timer counts with the
    ''' same filter, so the two numbers match.
    ''' </summary>
    Dim intNbFile As Integer = 0
#Region "Constante"
    ''' <summary>
    ''' Drive combo item: Name is shown through ToString, Valeur is the folder to open. A structure
    ''' compares field by field, so a new instance with the same strings equals an item already in
    ''' the combo; Load and LoadCurrentPathLetter rely on this when they assign SelectedItem.
    ''' </summary>
    Public Structure LectureEtRaccourci
        Dim Name As String
        Dim Valeur As String
        Public Sub New(ByVal strName As String, ByVal strValeur As String)
            Name = strName
            Valeur = strValeur
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Structure

#End Region
    ''' <summary>
    ''' Only stores the module value and sets up the logos; every file-system and database step
    ''' waits for Load.
    ''' </summary>
    Public Sub New(ByVal strModuleConcernePP As String)
        MyBase.New()

        'Cet appel est requis par le concepteur.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo
        strModuleConcerne = strModuleConcernePP
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Load / Close"
    ''' <summary>
    ''' The order matters. Settings give the start path, the drives are added with blnChargement set
    ''' so selection changes trigger no load, the path is repaired, and the hashes are read before
    ''' the first LoadCurrentPath so the hide filter has its data.
    ''' </summary>
    Private Sub FormTurboBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case strModuleConcerne
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                strCurrentPath = My.Settings.Preference.LastPathMandatTurboBrowser
                CheckEditHide.Checked = My.Settings.Preference.CacherMandatConnu
            Case AccesModules.ListeModule.ModuleTSS.ValeurModule
                strCurrentPath = My.Settings.Preference.LastPathPieceJointeTurboBrowser
                CheckEditHide.Checked = My.Settings.Preference.CacherPieceJointeConnue
        End Select
        Try

            '---------------------------------------------------
            ' On alimente la combo des lecteurs
            '---------------------------------------------------
            blnChargement = True
            For Each Lecteur As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                cbLecteur.Properties.Items.Add(New FormTurboBrowser.LectureEtRaccourci(Lecteur.Name, Lecteur.Name))
            Next
            '---------------------------------------------------
            ' On ajoute les raccourcis
            '---------------------------------------------------
            cbLecteur.Properties.Items.Add(New FormTurboBrowser.LectureEtRaccourci("Mes Documents", System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)))
            ' A placeholder selection; LoadCurrentPathLetter below replaces it with the drive of
            ' the restored path.
            cbLecteur.SelectedItem = New FormTurboBrowser.LectureEtRaccourci("C:\", "C:\")

            blnChargement = False
        Catch ex As Exception
            ' If drive enumeration fails, only C:\ is offered. blnChargement stays True here until
            ' LoadCurrentPathLetter resets it.
            cbLecteur.Properties.Items.Add(New FormTurboBrowser.LectureEtRaccourci("C:\", "C:\"))
        End Try
        LoadCurrentPathLetter()

        '---------------------------------------------------
        ' On se repositionne sur un chemin qui existe réellement au cas ou
        ' l'utilisateur aurait lancé le Browser sur un répertoire qui n'existe pas
        '---------------------------------------------------
        If Directory.Exists(strCurrentPath) = False Then
            Dim di As DirectoryInfo
            ' Climbs parent by parent until a folder exists, the root is reached (GetParent
            ' returns Nothing) or two characters are left. Example: D:\Old\Gone becomes D:\Old,
            ' then D:\.
            Do
                di = Directory.GetParent(strCurrentPath)
                If di IsNot Nothing Then
                    strCurrentPath = di.FullName
                End If
            Loop While di IsNot Nothing AndAlso strCurrentPath.Length > 2 AndAlso Directory.Exists(strCurrentPath) = False

            If Directory.Exists(strCurrentPath) = False Then
                ' Nothing on the saved path exists, so the application folder is opened.
                strCurrentPath = My.Application.Info.DirectoryPath
            End If

        End If

        TextEditCurrentPath.Text = strCurrentPath

        Dim dt As Data.DataTable
        Select Case strModuleConcerne
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                dt = BaseDeDonnees.RecupererDonneesBase("SELECT ID, HASH_RAPIDE FROM MANDATS", BaseDeDonnees.ListeBDD.MANDATS, True, Nothing, -1, Nothing, Nothing)
                For Each dr As Data.DataRow In dt.Rows
                    ' The ContainsKey test skips repeated hashes, since Dictionary.Add would throw
                    ' on a duplicate key.
                    If dicHashRapide.ContainsKey(TurboDLL.General.TransformeCStr(dr.Item("HASH_RAPIDE"), False, True)) = False Then
                        dicHashRapide.Add(TurboDLL.General.TransformeCStr(dr.Item("HASH_RAPIDE"), False, True), TurboDLL.General.TransformeCInt(dr.Item("ID"), 0))
                    End If
                Next
            Case AccesModules.ListeModule.ModuleTSS.ValeurModule
                ' The attachment mode also renames the window and the hide checkbox, then reads
                ' its hashes from another table.
                Me.Text = "Choix d'une pièce jointe"
                CheckEditHide.Text = "Cacher les fichiers déjà associés à un flux"
                dt = BaseDeDonnees.RecupererDonneesBase("SELECT ID, HASH_RAPIDE_PJ FROM PIECE_JOINTE ", BaseDeDonnees.ListeBDD.LOG, True, Nothing, -1, Nothing, Nothing)
                For Each dr As Data.DataRow In dt.Rows
                    If dicHashRapide.ContainsKey(TurboDLL.General.TransformeCStr(dr.Item("HASH_RAPIDE_PJ"), False, True)) = False Then
                        dicHashRapide.Add(TurboDLL.General.TransformeCStr(dr.Item("HASH_RAPIDE_PJ"), False, True), TurboDLL.General.TransformeCInt(dr.Item("ID"), 0))
                    End If
                Next
        End Select

        LoadCurrentPath()

        ' The automatic refresh is on unless the INI key says otherwise; the default string "True"
        ' applies when the key is absent.
        Dim gfi As GestionDesFichiersIni.GestionFichierIni = New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini")
        If CBool(gfi.LireINI("GENERAL", "MajAutoTurboBrowser", "True")) = True Then
            TimerCheck.Start()
        End If
    End Sub

    Private Sub sbUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbUp.Click
        ' At a root GetParent returns Nothing, so the path stays as it is and the list is just
        ' reloaded.
        Dim di As DirectoryInfo = Directory.GetParent(strCurrentPath)

        If di IsNot Nothing Then
            strCurrentPath = di.FullName
        End If
        LoadCurrentPath()
    End Sub

    Private Sub FormTurboBrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only an OK close saves the folder and the hide option; any other close clears the
        ' selection so the caller gets an empty SelectedFile.
        If Me.DialogResult <> DialogResult.OK Then
            strSelectedFile = ""
        Else
            Select Case strModuleConcerne
                Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                    My.Settings.Preference.LastPathMandatTurboBrowser = strCurrentPath
                    My.Settings.Preference.CacherMandatConnu = CheckEditHide.Checked
                Case AccesModules.ListeModule.ModuleTSS.ValeurModule
                    My.Settings.Preference.LastPathPieceJointeTurboBrowser = strCurrentPath
                    My.Settings.Preference.CacherPieceJointeConnue = CheckEditHide.Checked
            End Select

        End If
    End Sub
#End Region
#Region "Gestion du UpDown du chemin"

#End Region
#Region "Gestion du listview"
    Private Sub lvBrowse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBrowse.SelectedIndexChanged
        If lvBrowse.SelectedItems.Count > 0 Then
            strSelectedFile = strCurrentPath & "\" & lvBrowse.SelectedItems(0).Text
            ' Joining a root such as C:\ with a name gives C:\\a.txt, which the Replace turns into
            ' C:\a.txt. The first character is left out of the Replace, so a network path
            ' beginning with two backslashes keeps them.
            strSelectedFile = strSelectedFile.Substring(0, 1) & strSelectedFile.Substring(1).Replace("\\", "\")
        End If
    End Sub

    Private Sub lvBrowse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvBrowse.DoubleClick
        If lvBrowse.SelectedItems.Count > 0 Then
            ' A file ends the dialog with OK, a folder is opened, and anything else (for example
            ' an entry deleted since the listing) just refreshes the list.
            If File.Exists(strSelectedFile) = True Then
                '----------------------------------
                ' OK
                '----------------------------------
                Me.DialogResult = DialogResult.OK
                Me.Close()
            ElseIf Directory.Exists(strSelectedFile) = True Then
                '----------------------------------
                ' C'est un répertoire
                '----------------------------------
                strCurrentPath = strSelectedFile
                LoadCurrentPath()
                ' Cleared after entering a folder, so that folder is not returned as the chosen
                ' file.
                strSelectedFile = ""
            Else
                LoadCurrentPath()
            End If
        End If
    End Sub

#End Region
#Region "Gestion du changement de lecteur"
    Private Sub cbLecteur_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLecteur.SelectedIndexChanged
        ' Ignores selection changes made by code while blnChargement is set.
        If blnChargement = True Then
            Exit Sub
        End If
        ' With no selection the text becomes Nothing; LoadCurrentPath then falls back to the
        ' application folder.
        TextEditCurrentPath.Text = If(cbLecteur.SelectedItem IsNot Nothing, TurboDLL.General.TransformeCStr(CType(cbLecteur.SelectedItem, FormTurboBrowser.LectureEtRaccourci).Valeur, False, True), Nothing)
        strCurrentPath = TextEditCurrentPath.Text
        LoadCurrentPath()
    End Sub
#End Region
#Region "Gestion du rafraichissement"
    Private Sub sbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbRefresh.Click
        ' Takes the path from the text box, so a typed path is honoured, and realigns the drive
        ' combo before reloading with the selection kept.
        strCurrentPath = TextEditCurrentPath.Text
        LoadCurrentPathLetter()
        LoadCurrentPath(True)
    End Sub
#End Region
    ''' <summary>
    ''' Shared by the form, the path box and the list: F5 reloads keeping the selection, Escape
    ''' cancels.
    ''' </summary>
    Private Sub FormTurboBrowser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, TextEditCurrentPath.KeyDown, lvBrowse.KeyDown
        If e.KeyCode = Keys.F5 Then
            LoadCurrentPath(True)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub
    Private Sub TimerCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerCheck.Tick
        ' Skips the tick while LoadCurrentPath is running.
        If blnLoadEnCours = False Then
            If Directory.Exists(strCurrentPath) = False Then
                ' A folder that has vanished goes through LoadCurrentPath, which climbs to an
                ' existing parent.
                LoadCurrentPath()
                Exit Sub
            End If
            ' Only the counts are compared, so a change that leaves both counts the same, such as
            ' a rename, does not trigger a reload.
            Dim intEnCours As Integer = Directory.GetDirectories(strCurrentPath).Length
            If intEnCours <> intNbDir Then
                LoadCurrentPath(True)
                Exit Sub
            End If
            Dim intNbFileEnCours As Integer = 0
            Dim strFile As String
            For Each strFile In Directory.GetFiles(strCurrentPath)
                ' Same filter as LoadCurrentPath. With hiding on, every file is hashed on every
                ' tick.
                If CheckEditHide.Checked = False OrElse dicHashRapide.ContainsKey(GestionDesFichiers.CalculHashRapideFichier(strFile, "")) = False Then
                    intNbFileEnCours += 1
                End If
            Next
            If intNbFileEnCours <> intNbFile Then
                LoadCurrentPath(True)
                Exit Sub
            End If
        End If
    End Sub

    Private Sub sbAffichage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Cycles LargeIcon, SmallIcon, List, then back to LargeIcon. Details is skipped, and Tile,
        ' being above List, also returns to LargeIcon.
        If lvBrowse.View >= View.List Then
            lvBrowse.View = View.LargeIcon
        Else
            lvBrowse.View += 1
            If lvBrowse.View = View.Details Then
                lvBrowse.View += 1
            End If
        End If
    End Sub

    Private Sub CheckEditHide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEditHide.CheckedChanged
        ' Rebuilds the list under the new filter and keeps the highlighted file if it is still
        ' shown.
        LoadCurrentPath(True)
    End Sub

    Private Sub lvBrowse_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvBrowse.ColumnClick
        ' Créer un objet ListViewItemComparer et le définir sur le ListView
        ' lorsqu'un en-tête de colonne est cliqué.
        lvBrowse.ListViewItemSorter = New ListViewItemComparer(e.Column, Me)

        ' Appeler Sort pour trier les éléments.
        lvBrowse.Sort()
    End Sub
#Region "Private"
    ''' <summary>
    ''' Sorts columns 0 to 2 (name, date, type) as text; the yyyy/MM/dd dates therefore sort by
    ''' time. Higher columns are sorted by size once the size text has been turned back into a
    ''' number.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer
        Private col As Integer
        Private blnAscending As Boolean = False
        Public Sub New()
            col = 0
        End Sub

        ''' <summary>
        ''' The direction lives on the form in intLastColumn and blnAscending, so it survives
        ''' between clicks. A new column starts ascending and a second click on the same column
        ''' makes it descending.
        ''' </summary>
        Public Sub New(ByVal column As Integer, ByRef ftb As FormTurboBrowser)
            col = column
            If column <> ftb.intLastColumn Then
                ftb.blnAscending = True
                ftb.intLastColumn = column
            Else
                ftb.blnAscending = Not ftb.blnAscending
            End If
            blnAscending = ftb.blnAscending
        End Sub

        ''' <summary>
        ''' Reverses the size text built in LoadCurrentPath, for example "12.5 Ko" becomes 12500. A
        ''' folder's empty size gives 0, so folders sort together. Text with none of the three units
        ''' reaches the end of the function and returns 0.
        ''' </summary>
        Private Function ToDecimal(ByVal txt As String) As Decimal
            If txt.Length = 0 Then
                Return 0
            End If

            If txt.Contains("bytes") = True Then
                txt = txt.Replace("bytes", "")
                Return Decimal.Parse(txt)
            ElseIf txt.Contains("Ko") = True Then
                txt = txt.Replace("Ko", "")
                Return Decimal.Parse(txt) * 1000
            ElseIf txt.Contains("Mo") = True Then
                txt = txt.Replace("Mo", "")
                Return Decimal.Parse(txt) * 1000000
            End If
        End Function

        ' Renvoyez le résultat de la comparaison des valeurs stockées dans les éléments secondaires ListView
        ' correspondant à la colonne spécifiée.
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim retour As Integer = -1
            ' Descending order is obtained by swapping x and y, not by negating the result.
            If col < 3 Then
                ' Compare en tant que textes
                If blnAscending = True Then
                    retour = String.Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
                Else
                    retour = String.Compare(CType(y, ListViewItem).SubItems(col).Text, CType(x, ListViewItem).SubItems(col).Text)
                End If
            Else
                ' Compare en tant que chiffres
                If blnAscending = True Then
                    retour = ToDecimal(CType(x, ListViewItem).SubItems(col).Text).CompareTo(ToDecimal(CType(y, ListViewItem).SubItems(col).Text))
                Else
                    retour = ToDecimal(CType(y, ListViewItem).SubItems(col).Text).CompareTo(ToDecimal(CType(x, ListViewItem).SubItems(col).Text))
                End If

            End If

            Return retour
        End Function
    End Class
    ''' <summary>
    ''' Set for the whole of LoadCurrentPath so the timer does not compare counts against a
    ''' half-built list.
    ''' </summary>
    Dim blnLoadEnCours As Boolean = False
    ''' <summary>
    ''' Friend so ListViewItemComparer can read and update the column and direction of the last
    ''' sort.
    ''' </summary>
    Friend intLastColumn As Integer = -1
    Friend blnAscending As Boolean = True

    ''' <summary>
    ''' Rebuilds the whole list for strCurrentPath and updates intNbDir and intNbFile. When
    ''' blnPreserveSelectedFile is True, the file highlighted before the rebuild is selected again.
    ''' </summary>
    Public Sub LoadCurrentPath(Optional ByVal blnPreserveSelectedFile As Boolean = False)
        blnLoadEnCours = True
        Dim blnWithoutIcon As Boolean = False
        ' The selection is captured first because the rebuild clears the list.
        Dim strFind As String = strSelectedFile
        Dim blnFinRepertoire As Boolean = False
        Try
            ' A test read: a folder that exists but cannot be listed leaves blnFinRepertoire False
            ' and is handled like a missing one.
            Directory.GetDirectories(strCurrentPath)
            blnFinRepertoire = True
        Catch

        End Try

        If Directory.Exists(strCurrentPath) = False OrElse blnFinRepertoire = False Then
            Alerte1.AlerteAfficherMessage(89750, "", "", "")

            Dim di As DirectoryInfo
            Do
                ' Same climb as in Load, but it stops at three characters so a drive root such as
                ' C:\ is kept.
                di = Directory.GetParent(strCurrentPath)
                If di IsNot Nothing Then
                    strCurrentPath = di.FullName
                End If
            Loop While di IsNot Nothing AndAlso strCurrentPath.Length > 3 AndAlso Directory.Exists(strCurrentPath) = False

            If Directory.Exists(strCurrentPath) = False Then
                strCurrentPath = My.Application.Info.DirectoryPath
                ' The application folder may be on another drive, so the drive combo is realigned.
                LoadCurrentPathLetter()
            End If

        End If
        TextEditCurrentPath.Text = strCurrentPath

        ' The icon collections are not cleared; icons stay cached by extension across loads.
        lvBrowse.Items.Clear()

        intNbDir = 0
        Dim di2 As DirectoryInfo
        Dim item As ListViewItem
        For Each strDir As String In Directory.GetDirectories(strCurrentPath)

            ' The folder icon is added to both collections at the same time, like each extension
            ' below, so their keys stay in step.
            If ImageCollectionIconSmall.Images.Keys.Contains("Directory") = False Then
                ImageCollectionIconSmall.Images.Add("Directory", My.Resources.folder_closed)
            End If

            If ImageCollectionIconLarge.Images.Keys.Contains("Directory") = False Then
                ImageCollectionIconLarge.Images.Add("Directory", My.Resources.folder_closed)
            End If

            item = New ListViewItem(System.IO.Path.GetFileName(strDir), ImageCollectionIconSmall.Images.IndexOfKey("Directory"))
            di2 = New DirectoryInfo(strDir)
            item.Name = System.IO.Path.GetFileName(strDir)
            item.SubItems.Add(di2.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"))
            item.SubItems.Add("Répertoire")
            ' Empty size column, which ToDecimal treats as 0.
            item.SubItems.Add("")
            lvBrowse.Items.Add(item)
            intNbDir += 1
        Next
        intNbFile = 0
        Dim fi As FileInfo
        For Each strFile As String In Directory.GetFiles(strCurrentPath)
            ' With hiding on, a file whose quick hash is already in the database is neither shown
            ' nor counted.
            If CheckEditHide.Checked = False OrElse dicHashRapide.ContainsKey(GestionDesFichiers.CalculHashRapideFichier(strFile, "")) = False Then

                '-------------------------------------
                ' On charge l'icone en petit
                '-------------------------------------
                If ImageCollectionIconSmall.Images.Keys.Contains(System.IO.Path.GetExtension(strFile)) = False Then
                    ' After the first failed icon extraction, the remaining new extensions in this
                    ' load get the generic icon without another attempt.
                    If blnWithoutIcon = False Then
                        Try
                            ImageCollectionIconSmall.Images.Add(System.IO.Path.GetExtension(strFile), System.Drawing.Icon.ExtractAssociatedIcon(strFile).ToBitmap)
                        Catch
                            blnWithoutIcon = True
                            ImageCollectionIconSmall.Images.Add(System.IO.Path.GetExtension(strFile), My.Resources.file_16_16)
                        End Try
                    Else
                        ImageCollectionIconSmall.Images.Add(System.IO.Path.GetExtension(strFile), My.Resources.file_16_16)
                    End If
                End If

                '-------------------------------------
                ' On charge l'icone en gros
                '-------------------------------------
                If ImageCollectionIconLarge.Images.Keys.Contains(System.IO.Path.GetExtension(strFile)) = False Then
                    If blnWithoutIcon = False Then
                        Try
                            ImageCollectionIconLarge.Images.Add(System.IO.Path.GetExtension(strFile), System.Drawing.Icon.ExtractAssociatedIcon(strFile).ToBitmap)
                        Catch
                            blnWithoutIcon = True
                            ImageCollectionIconLarge.Images.Add(System.IO.Path.GetExtension(strFile), My.Resources.file_16_16)
                        End Try
                    Else
                        ImageCollectionIconLarge.Images.Add(System.IO.Path.GetExtension(strFile), My.Resources.file_16_16)
                    End If
                End If

                fi = New FileInfo(strFile)
                item = New ListViewItem(System.IO.Path.GetFileName(strFile), ImageCollectionIconSmall.Images.IndexOfKey(System.IO.Path.GetExtension(strFile)))
                item.Name = System.IO.Path.GetFileName(strFile)
                item.SubItems.Add(fi.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"))
                item.SubItems.Add(System.IO.Path.GetExtension(strFile).Replace(".", ""))
                ' Decimal units of 1000: 950 bytes shows "950 bytes", 1500 shows "1.5 Ko", 2345678
                ' shows "2.35 Mo".
                If fi.Length < 1000 Then
                    item.SubItems.Add(fi.Length & " bytes")
                ElseIf fi.Length >= 1000 AndAlso fi.Length < 1000000 Then
                    item.SubItems.Add(Math.Round(fi.Length / 1000, 2) & " Ko")
                Else
                    item.SubItems.Add(Math.Round(fi.Length / 1000000, 2) & " Mo")
                End If
                lvBrowse.Items.Add(item)
                intNbFile += 1
            End If

        Next
        blnLoadEnCours = False
        ' Restored only if the file still exists in this same folder, compared without case. It is
        ' found by item.Name, and a failed lookup is ignored.
        If blnPreserveSelectedFile = True AndAlso File.Exists(strFind) AndAlso Path.GetDirectoryName(strFind).ToUpper = strCurrentPath.ToUpper Then
            Try
                lvBrowse.Items.Item(Path.GetFileName(strFind)).EnsureVisible()
                lvBrowse.SelectedIndices.Add(lvBrowse.Items.IndexOf(lvBrowse.Items.Item(Path.GetFileName(strFind))))
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Selects the drive of strCurrentPath, for example D:\Data gives D:\. Network paths are
    ''' skipped, and a path with no backslash gives an empty string, which matches no item.
    ''' </summary>
    Private Sub LoadCurrentPathLetter()
        blnChargement = True
        If strCurrentPath.StartsWith("\\") = False Then
            Try
                Dim strSubCurrent As String
                strSubCurrent = strCurrentPath.Substring(0, strCurrentPath.IndexOf("\") + 1)
                cbLecteur.SelectedItem = New FormTurboBrowser.LectureEtRaccourci(strSubCurrent, strSubCurrent)
            Catch ex As Exception

            End Try
        End If
        blnChargement = False
    End Sub

#End Region
    ''' <summary>
    ''' Read by the caller after the dialog closes; it holds a full path only after an OK close.
    ''' </summary>
    Public Property SelectedFile() As String
        Get
            Return strSelectedFile
        End Get
        Set(ByVal value As String)
            strSelectedFile = value
        End Set
    End Property

End Class
