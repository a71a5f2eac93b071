' Holds the parameter classes and enums used when a scheduled task is set up, plus the event
' handlers that react to profile, tab and backup-folder changes. When a profile is picked, its
' data folder is looked up in the XML configuration. The shared transmission and company
' connections are then pointed at that folder, and only after that are the scenario, operation,
' import/export and conversion panels refilled. Changing tabs keeps the action combo in step, and
' an existing backup folder is written to the INI file.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports Microsoft.Win32.TaskScheduler
Imports SuiteEntreprise.FormGestionTachesPlanifiees
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL
Imports TurboDLL.AccesModuleSocietes
Imports TurboDLL.ModSynchro
Imports TurboDLL.Transmission

Partial Public Class FormAjoutModificationTachesPlanifiees
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Classes - Enum"

    ''' <summary>
    ''' Plain holder for the task's general settings; every field starts as an empty string, never
    ''' Nothing.
    ''' </summary>
    Private Class CLSParametresGeneraux

        Public strNomTache As String = String.Empty
        Public strCheminFichierBatch As String = String.Empty
        Public strCheminExecutable As String = String.Empty
        Public strProfil As String = String.Empty

    End Class

    ''' <summary>
    ''' Every flag defaults to True, so a new instance means automatic, self-closing, service-mode
    ''' run with automatic integration.
    ''' </summary>
    Private Class CLSParametresScenarioOperation

        Public isAuto As Boolean = True
        Public isAutoClose As Boolean = True
        Public isService As Boolean = True
        Public isIntegrationAuto As Boolean = True

    End Class

    ''' <summary>
    ''' Carries both single-file paths and folder paths next to the isFolder flag; the filter
    ''' defaults to *.*, which matches every file.
    ''' </summary>
    Private Class CLSParametresConversion

        Public isFolder As Boolean = False
        Public strFolderConversion As String = String.Empty

        Public strFileFrom As String = String.Empty
        Public strFileTo As String = String.Empty
        Public strFileErr As String = String.Empty
        Public strFileBak As String = String.Empty

        Public strDossierFrom As String = String.Empty
        Public strDossierTo As String = String.Empty
        Public strDossierErr As String = String.Empty
        Public strDossierBak As String = String.Empty

        Public strFilterFichiers As String = "*.*"

    End Class

    ''' <summary>
    ''' Import and export both start False and typeExport starts at none, so a new instance selects
    ''' no transfer.
    ''' </summary>
    Private Class CLSParametresImportExport

        Public isAfficherRapport As Boolean = False
        Public isImport As Boolean = False
        Public isExport As Boolean = False
        Public isInclureHisto As Boolean = False
        Public isInsererRemises As Boolean = False
        Public strSociete As String = String.Empty
        Public typeExport As EnumTypeExport = FormGestionTachesPlanifiees.EnumTypeExport.none
        Public strFile As String = String.Empty
        Public strCheminRapportImportationExportation As String = String.Empty

    End Class

    ''' <summary>
    ''' Each value is a distinct power of two so days can be combined into one mask with Or, e.g.
    ''' Lundi Or Vendredi = 2 + 32 = 34.
    ''' </summary>
    Public Enum JoursDeLaSemaine As Integer
        Dimanche = 1
        Lundi = 2
        Mardi = 4
        Mercredi = 8
        Jeudi = 16
        Vendredi = 32
        Samedi = 64
    End Enum

    Public Enum enumTypeEnregistrement As Integer
        Batch = 0
        BatchEtTache = 1
    End Enum

    ''' <summary>
    ''' Switches the working data folder to the selected profile's folder and reloads the panels,
    ''' doing nothing when the folder is unchanged.
    ''' </summary>
    Private Sub cboProfil_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboProfil.SelectedIndexChanged
        Dim mstrCheminDonneesSelectionne As String = CStr(cboProfil.EditValue)

        ' CStr of an empty EditValue yields Nothing, so there is no profile to look up.
        If (mstrCheminDonneesSelectionne Is Nothing) Then
            Exit Sub
        End If

        Dim blnNewBasesDeDonneesSelectionnees As Boolean = False
        Dim ListeDeConnexion As New List(Of String)

        ' Name and path are both compared case-insensitively; a profile whose folder equals the
        ' current one does not count as a change.
        For Each oObjet As PROFILS In ConfigXMLSe.PROFILSCollection
            'recherche de correspondance dans le fichier xml
            If oObjet.NOM.ToLower() = mstrCheminDonneesSelectionne.ToLower() AndAlso Not _strCheminDonneesEnCours.ToLower() = oObjet.CHEMINDONNEES.ToLower() Then

                blnNewBasesDeDonneesSelectionnees = True
                _strCheminDonneesEnCours = oObjet.CHEMINDONNEES
                Exit For
            End If
        Next

        'Si meme base de donnees , ne rien faire
        If Not blnNewBasesDeDonneesSelectionnees Then
            Exit Sub
        End If

        ' The enum is concatenated into the Mode= part of the connection string as its numeric
        ' value.
        Dim AccessMode As ADODB.ConnectModeEnum = ADODB.ConnectModeEnum.adModeReadWrite

        ' When the chosen folder is the application's own data folder, the connections already
        ' held by BaseDeDonnees are reused; the old global one is closed only when it is a
        ' different, open object, so the shared connection stays open.
        If String.Compare(BaseDeDonnees.gstrCheminDonnees, _strCheminDonneesEnCours, True) = 0 Then
            Dim logicielConnexionETEW = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleTransmission.BDD(), True, -1)
            If gConnexionETEW IsNot Nothing AndAlso gConnexionETEW IsNot logicielConnexionETEW AndAlso gConnexionETEW.State = ConnectionState.Open Then gConnexionETEW.Close()
            gConnexionETEW = CType(logicielConnexionETEW, OleDbConnection)
            Dim logicielConnexionSOCW = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD(), True, -1)
            If gConnexionSOCW IsNot Nothing AndAlso gConnexionSOCW IsNot logicielConnexionSOCW AndAlso gConnexionSOCW.State = ConnectionState.Open Then gConnexionSOCW.Close()
            gConnexionSOCW = CType(logicielConnexionSOCW, OleDbConnection)
        Else
            ' A different folder gets its own connection to the transmission database file inside
            ' that folder.
            Dim bddFileName As String = "SE_etew.accdb"
            Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & Path.Combine(_strCheminDonneesEnCours, bddFileName) & ";Mode=" & AccessMode & ";Persist Security Info=False"

            If gConnexionETEW.State = ConnectionState.Open Then
                ' The previous connection is closed only if it is not the shared one, which other
                ' code still uses.
                If gConnexionETEW IsNot BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleTransmission.BDD(), True, -1) Then gConnexionETEW.Close()
            End If

            gConnexionETEW = New OleDbConnection(connectionString)
            gConnexionETEW.Open()

            'bdd societe
            Dim logicielConnexionSociete = BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD(), True, -1)

            ' The type of the company connection decides the branch; any type other than the two
            ' listed leaves the company connections as they were.
            Select Case logicielConnexionSociete.GetType()

                Case GetType(OleDbConnection) ' Si c'est un OleDbConnection
                    bddFileName = "SE_socw.accdb"
                    connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & TurboDLL.General.getBddPass() & ";Data Source=" & Path.Combine(_strCheminDonneesEnCours, bddFileName) & ";Mode=" & AccessMode & ";Persist Security Info=False"

                    If gConnexionSOCW.State = ConnectionState.Open Then
                        If gConnexionSOCW IsNot BaseDeDonnees.RecupererObjConnBases(AccesModules.ListeModule.ModuleSociete.BDD(), True, -1) Then gConnexionSOCW.Close()
                    End If

                    gConnexionSOCW = New OleDbConnection(connectionString)
                    gConnexionSOCW.Open()

                Case GetType(SqlConnection)
                    ' An SQL company database does not depend on the folder, so the application's
                    ' connection is reused unchanged.
                    gConnexionSOCW_SQL = DirectCast(logicielConnexionSociete, SqlClient.SqlConnection)

            End Select

        End If


        ' The panels are refilled only after the connections point at the new data.
        remplirPaveScenario()
        remplirPaveOperation()
        remplirPaveImportExport()
        remplirPaveConversion()

    End Sub

    Private Sub XTCGlobal_SelectedPageChanged(sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XTCGlobal.SelectedPageChanged

        ' The flag suppresses this sync while the form is changing tabs itself; tab index and
        ' action index correspond one to one.
        If Not blnActiverEvenement Then Exit Sub
        cboAction.SelectedIndex = XTCGlobal.SelectedTabPageIndex

    End Sub

    Private Sub beSauvegardeDossier_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beSauvegardeDossier.ButtonClick
        ' Opens the dialog on the current folder only if it still exists.
        If Directory.Exists(beSauvegardeDossier.Text) Then FolderBrowserDialog1.SelectedPath = beSauvegardeDossier.Text
        Select Case FolderBrowserDialog1.ShowDialog()
            Case DialogResult.OK
                beSauvegardeDossier.Text = FolderBrowserDialog1.SelectedPath
        End Select
    End Sub

    Private Sub beSauvegardeDossier_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles beSauvegardeDossier.EditValueChanged
        ' Only a non-empty path to an existing folder is saved, so partial typing is never written
        ' to the INI file; a path picked in the dialog is saved through this handler too.
        If Not TurboDLL.General.IsEmpty(beSauvegardeDossier.Text, True) Then
            If Directory.Exists(beSauvegardeDossier.Text) = True Then
                General.GBPEuroIni.EcrireINI("GENERAL", "CheminSauvegardeAuto", beSauvegardeDossier.Text)
            End If
        End If
    End Sub

#End Region

#Region "Propriétés"

#End Region

#Region "Champs"

    ''' <summary>
    ''' Classe permettant de stocker le login et mdp windows
    ''' </summary>
    ''' <remarks></remarks>
    Public Class LoginMdpWindows
        ''' <summary>
        ''' Login and password are kept as plain strings with no default value.
        ''' </summary>
        Public Login As String
        Public Mdp As String
    End Class

#End Region

End Class
