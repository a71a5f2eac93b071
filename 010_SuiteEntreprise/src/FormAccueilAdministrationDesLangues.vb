' Lets the user pick a language dictionary file and three Visual Studio project folders, and shows
' the dictionary's language, ISO code and entry count as soon as its path changes. Load fills the
' boxes from the ADMINLANGUES section of the INI file through General.GBPEuroIni, keeping only
' paths that still exist. The browse buttons open file or folder dialogs that write back into
' those boxes. Closing with OK copies each acceptable path into the Langues globals and back into
' the same INI keys, so the choices carry over to the next opening.
Imports System.IO

Public Class FormAccueilAdministrationDesLangues

    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()


        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        Me.lblEnTete.Text = "Administration des langues de la " & TurboDLL.General.gstrNomProduit
        Me.Text = TurboDLL.General.gstrNomProduit & " : Administration des langues."

        'Al'écoute des changement de langue
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

#Region "Click event sur les controles du Form"

    ''' <summary>
    ''' Uses a SaveFileDialog only to pick a path. With OverwritePrompt off, choosing an existing
    ''' dictionary asks no confirmation, and a name that does not exist yet is accepted too. The
    ''' dialog result is not checked: a cancel leaves FileName empty, so the box keeps its value.
    ''' Writing the box fires txtFichierDico_TextChanged, which reloads the dictionary details.
    ''' </summary>
    Private Sub btnParcourirDico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        Dim objControl As DevExpress.XtraEditors.SimpleButton
        Dim objEvent As New SaveFileDialog

        objControl = sender

        With objEvent
            .Title = "Selectionnez le fichier du dictionnaire."
            .RestoreDirectory = False
            .AddExtension = True
            .DefaultExt = ".dico"
            .OverwritePrompt = False
            .Filter = "Dictionnaire (*.dico) | *.dico"

            ' These sender tests limit the folder preset and the write-back to btnParcourir, the
            ' only button wired to this handler.
            If objControl Is btnParcourir Then
                'Répertoire du dictionnaire courant s'il existe
                If Me.txtFichierDico.Text <> "" Then
                    ' Opens the dialog in the folder of the current dictionary, for example
                    ' C:\Dicos for C:\Dicos\fr.dico, but only when that folder still exists.
                    If System.IO.Directory.Exists(Path.GetDirectoryName(Me.txtFichierDico.Text)) Then
                        .InitialDirectory = System.IO.Path.GetDirectoryName(Me.txtFichierDico.Text)
                    End If
                End If
            End If

            .ShowDialog()

            If objControl Is btnParcourir Then
                If .FileName <> "" Then
                    Me.txtFichierDico.Text = .FileName
                End If
            End If
        End With


    End Sub

    ''' <summary>
    ''' Folder picker for the SEv2 project. When the stored ProjetSEV2 value is not an existing
    ''' folder, the dialog gets MyComputer as its root.
    ''' </summary>
    Private Sub btnParcourir1Projet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir1.Click
        Dim fb As New FolderBrowserDialog

        If Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetSEV2", "-1")) Then
            fb.RootFolder = System.Environment.SpecialFolder.MyComputer
        Else
            fb.SelectedPath = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetSEV2", "-1")
        End If
        fb.Description = "Sélectionnez le répertoire du projet Visual Studio SEv2."
        fb.ShowNewFolderButton = False

        ' The existence test is on the parent of the typed path, and then the full path is used.
        ' For example, C:\Projets\SEv2 is accepted when C:\Projets exists, even if SEv2 itself
        ' does not. Because this runs after the INI lookup, it decides which folder the dialog
        ' opens on, with the application folder as the fallback.
        If Me.txtRepProjetSEv2.Text <> "" AndAlso System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Me.txtRepProjetSEv2.Text)) Then
            fb.SelectedPath = System.IO.Path.GetFullPath(Me.txtRepProjetSEv2.Text)
        Else
            'Si la valeur du texte est nulle alors on prend le directory path du projet
            fb.SelectedPath = My.Application.Info.DirectoryPath
        End If

        ' SelectedPath was preset above, so it is written into the box only when the dialog is
        ' confirmed.
        If fb.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.txtRepProjetSEv2.Text = fb.SelectedPath
    End Sub

    ''' <summary>
    ''' Same flow as the SEv2 picker, for the TurboDLL project and its ProjetTurboDLL key.
    ''' </summary>
    Private Sub btnParcourir2Projet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir2.Click
        Dim fb As New FolderBrowserDialog

        ' Falls back to MyComputer as the root when the stored TurboDLL value is not an existing
        ' folder.
        If General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetTurboDLL", "-1") = "-1)" OrElse Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetTurboDLL", "-1")) Then
            fb.RootFolder = System.Environment.SpecialFolder.MyComputer
        Else
            fb.SelectedPath = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetTurboDLL", "-1")
        End If
        fb.Description = "Sélectionnez le répertoire du projet Visual Studio TurboDLL."
        fb.ShowNewFolderButton = False

        If Me.txtRepProjetTurboDLL.Text <> "" AndAlso System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Me.txtRepProjetTurboDLL.Text)) Then
            fb.SelectedPath = System.IO.Path.GetFullPath(Me.txtRepProjetTurboDLL.Text)
        Else
            'Si la valeur du texte est nulle alors on prend le directory path du projet
            fb.SelectedPath = My.Application.Info.DirectoryPath
        End If

        If fb.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.txtRepProjetTurboDLL.Text = fb.SelectedPath
    End Sub

    ''' <summary>
    ''' Same flow, for the BPEtew project and its ProjetBPEtew key.
    ''' </summary>
    Private Sub btnParcourir3Projet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir3.Click
        Dim fb As New FolderBrowserDialog

        If General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetBPEtew", "-1") = "-1)" OrElse Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetBPEtew", "-1")) Then
            fb.RootFolder = System.Environment.SpecialFolder.MyComputer
        Else
            fb.SelectedPath = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetBPEtew", "-1")
        End If
        fb.Description = "Sélectionnez le répertoire du projet Visual Studio BPEtew."
        fb.ShowNewFolderButton = False

        If Me.txtRepProjetBPEtew.Text <> "" AndAlso System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Me.txtRepProjetBPEtew.Text)) Then
            fb.SelectedPath = System.IO.Path.GetFullPath(Me.txtRepProjetBPEtew.Text)
        Else
            'Si la valeur du texte est nulle alors on prend le directory path du projet
            fb.SelectedPath = My.Application.Info.DirectoryPath
        End If

        If fb.ShowDialog() = Windows.Forms.DialogResult.OK Then Me.txtRepProjetBPEtew.Text = fb.SelectedPath
    End Sub


    ''' <summary>
    ''' Reads the chosen dictionary as an XML DataSet and shows its language, ISO code and entry
    ''' count. A missing file leaves the labels and the Langues globals as they were. Any failure,
    ''' such as unreadable XML or a missing column, is swallowed by the Catch, which also leaves the
    ''' labels unchanged.
    ''' </summary>
    Private Sub txtFichierDico_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFichierDico.TextChanged
        Try
            Dim lds As New DataSet
            Dim drw As DataRow
            Dim dtt As DataTable
            Dim intNBEntrees As Integer = 0

            If Not System.IO.File.Exists(Me.txtFichierDico.Text) Then Exit Try
            Dim settings As New System.Xml.XmlReaderSettings
            ' While the DataSet loads, the reader refuses DTDs and resolves no external resources.
            settings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            settings.XmlResolver = Nothing
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(Me.txtFichierDico.Text, settings)
                lds.ReadXml(reader)
            End Using
            Langues.gintNBEntrees = 0
            Langues.gstrLangueDico = ""
            Langues.gstrCodeIsoDico = ""

            If lds.Tables.Count > 0 Then
                For Each dtt In lds.Tables
                    Select Case dtt.TableName
                        Case "DICO"
                            ' Counts the rows one by one, so a DICO table of 3 rows gives 3
                            ' entries. Without a DICO table the count stays 0.
                            For Each drw In dtt.Rows
                                intNBEntrees += 1
                            Next
                            ' The Langues values are global. They are cleared once the file is
                            ' read, then set only from the tables present in this file.
                            Langues.gintNBEntrees = intNBEntrees
                        Case "INFODICO"
                            ' When there are several INFODICO rows, each one overwrites the
                            ' previous, so the last row's LANGUE and CODE_ISO are kept. A null
                            ' value makes CStr throw, which ends in the Catch after some globals
                            ' may already have been set.
                            For Each drw In dtt.Rows
                                Langues.gstrLangueDico = CStr(drw.Item("LANGUE"))
                                Langues.gstrCodeIsoDico = CStr(drw.Item("CODE_ISO"))
                            Next
                    End Select
                Next
            End If

            ' The labels are filled from the Langues globals, so what is shown matches what those
            ' globals hold after this load.
            Me.lblLangueDico.Text = Langues.gstrLangueDico
            Me.lblCodeIsoDico.Text = Langues.gstrCodeIsoDico
            Me.lblNBEntreesDico.Text = CStr(Langues.gintNBEntrees)

        Catch ex As Exception
            'Imposible d'ouvrir le fichier
        End Try
    End Sub

#End Region

#Region "Closing event sur le form"

    ''' <summary>
    ''' Only an OK result saves anything. Cancel and any other result close without touching the
    ''' globals or the INI file. Each of the four paths goes through the same checks before it is
    ''' copied to its Langues global and its INI key.
    ''' </summary>
    Private Sub FormAccueilGestionDesLangues_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Select Case Me.DialogResult
            '[ANNULE]
            Case Windows.Forms.DialogResult.Cancel
            '[OK]
            Case Windows.Forms.DialogResult.OK
                'controle de la validité du fichier du dictionnaire
                If Me.txtFichierDico.Text <> "" Then
                    ' A path passes when its parent folder exists and it has a last segment.
                    ' C:\Dicos\fr.dico passes if C:\Dicos exists, whereas a drive root such as C:\
                    ' has no parent and is not saved.
                    If System.IO.Directory.Exists(Path.GetDirectoryName(Me.txtFichierDico.Text)) Then 'Répertoire ok
                        If System.IO.Path.GetFileName(Me.txtFichierDico.Text) <> "" Then 'Nom de fichier ok (avec extension)
                            Langues.gstrFichierDico = Me.txtFichierDico.Text
                            General.GBPEuroIni.EcrireINI("ADMINLANGUES", "DicoUtilise", Langues.gstrFichierDico)
                        End If
                    End If
                End If
                'controle de la validité du projet dotNet
                If Me.txtRepProjetSEv2.Text <> "" Then
                    ' Same checks for the SEv2 folder: only its parent must exist, not the folder
                    ' itself.
                    If System.IO.Directory.Exists(Path.GetDirectoryName(Me.txtRepProjetSEv2.Text)) Then 'Répertoire ok
                        If System.IO.Path.GetFileName(Me.txtRepProjetSEv2.Text) <> "" Then 'Nom de fichier ok (avec extension)
                            Langues.gstrRepertoireProjetSEv2 = Me.txtRepProjetSEv2.Text
                            ' Stored under ProjetSEV2, the key that Load and btnParcourir1 read
                            ' back.
                            General.GBPEuroIni.EcrireINI("ADMINLANGUES", "ProjetSEV2", Langues.gstrRepertoireProjetSEv2)
                        End If
                    End If
                End If
                'controle de la validité du projet dotNet
                If Me.txtRepProjetTurboDLL.Text <> "" Then
                    If System.IO.Directory.Exists(Path.GetDirectoryName(Me.txtRepProjetTurboDLL.Text)) Then 'Répertoire ok
                        If System.IO.Path.GetFileName(Me.txtRepProjetTurboDLL.Text) <> "" Then 'Nom de fichier ok (avec extension)
                            Langues.gstrRepertoireProjetTurboDLL = Me.txtRepProjetTurboDLL.Text
                            ' Stored under ProjetTurboDLL, the key that Load and btnParcourir2
                            ' read back.
                            General.GBPEuroIni.EcrireINI("ADMINLANGUES", "ProjetTurboDLL", Langues.gstrRepertoireProjetTurboDLL)
                        End If
                    End If
                End If
                'controle de la validité du projet dotNet
                If Me.txtRepProjetBPEtew.Text <> "" Then
                    If System.IO.Directory.Exists(Path.GetDirectoryName(Me.txtRepProjetBPEtew.Text)) Then 'Répertoire ok
                        If System.IO.Path.GetFileName(Me.txtRepProjetBPEtew.Text) <> "" Then 'Nom de fichier ok (avec extension)
                            Langues.gstrRepertoireProjetBPEtew = Me.txtRepProjetBPEtew.Text
                            ' Stored under ProjetBPEtew, the key that Load and btnParcourir3 read
                            ' back.
                            General.GBPEuroIni.EcrireINI("ADMINLANGUES", "ProjetBPEtew", Langues.gstrRepertoireProjetBPEtew)
                        End If
                    End If
                End If
        End Select

    End Sub

#End Region

    ''' <summary>
    ''' Fills each box from its INI key only when the stored path exists on disk, so stale entries
    ''' show as empty boxes. Setting the dictionary path fires txtFichierDico_TextChanged, which
    ''' loads the dictionary labels straight away.
    ''' </summary>
    Private Sub FormAccueilAdministrationDesLangues_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'lecture du fichier ini : dico mis par défaut si existe sinon vide
        '                         répertoires des projets mis par défaut si existent sinon vides
        If Not System.IO.File.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "DicoUtilise", "-1")) Then
            Me.txtFichierDico.Text = ""
        Else
            ' The value is read a second time here, after the existence test on the first read.
            Me.txtFichierDico.Text = General.GBPEuroIni.LireINI("ADMINLANGUES", "DicoUtilise", "-1")
        End If

        If Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetBPEtew", "-1")) Then
            Me.txtRepProjetBPEtew.Text = ""
        Else
            Me.txtRepProjetBPEtew.Text = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetBPEtew", "-1")
        End If

        If Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetTurboDLL", "-1")) Then
            Me.txtRepProjetTurboDLL.Text = ""
        Else
            Me.txtRepProjetTurboDLL.Text = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetTurboDLL", "-1")
        End If

        If Not System.IO.Directory.Exists(General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetSEV2", "-1")) Then
            Me.txtRepProjetSEv2.Text = ""
        Else
            Me.txtRepProjetSEv2.Text = General.GBPEuroIni.LireINI("ADMINLANGUES", "ProjetSEV2", "-1")
        End If
    End Sub
End Class
