' Lists each server's EBICS profiles with a certificate state in a grid, lets the user filter them
' by server and profile, and starts a diagnostic, renewal or suspension for the focused row. On
' Load, RemplirGrille runs the joined profile query, keeps its raw rows in DataTableRecuperee, and
' rebuilds DataTableGrille and the profile combo. RemplirCombos then fills the server combo, and
' only after that is the loading flag cleared so filtering can run. The diagnostic and
' single-renewal handlers find the raw row again by server and profile id, copy it into the shared
' General.gRow and open another form. Suspension instead builds a command line for the external
' client whose path is read from bpeuro.ini.
Imports TurboDLL
Imports System.IO
Public Class FormGestionCertificatsEBICS
    ''' <summary>
    ''' Stays True until Load finishes. AppliquerSelection does nothing while it is set, because
    ''' RemplirGrille selects a profile before RemplirCombos has filled cbeServeur, and the cast of
    ''' an empty server selection would otherwise be read.
    ''' </summary>
    Dim _blnLoadEnCours As Boolean = True

    Public Sub New()
        ' Cet appel est exigé par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoGroupeBP.Image = General.LogoBandeau
        If TurboDLL.General.gblnAfficherLogoTurbo = True Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' Forces the logo box to 132x50 and stretches the image, so any image fills the same area
        ' whether or not it is visible.
        Me.imgLogoTurbo.Size = New Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' Order matters: the grid and profile combo first, then the servers, and the flag is cleared
    ''' last so that filter events raised while filling are ignored.
    ''' </summary>
    Private Sub FormGestionCertificatsEBICS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RemplirGrille()
        RemplirCombos()
        _blnLoadEnCours = False
    End Sub

    ''' <summary>
    ''' Called only from Load. Puts a "TOUS" entry first, then one ServeurEBICS per server that has
    ''' an EBICS record. If the query returns Nothing, the combo stays empty and keeps no selection.
    ''' </summary>
    Private Sub RemplirCombos()
        Dim dtTable As DataTable
        Dim drRow As DataRow
        Dim strSQL As String = ""

        ' The join in the WHERE clause keeps only servers that have a matching SERV_EBICS row,
        ' sorted by name.
        strSQL = "SELECT * FROM SERVEUR,SERV_EBICS WHERE SERVEUR.ID_SERVEUR=SERV_EBICS.ID_SERVEUR ORDER BY NOM_SERVEUR;"

        dtTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If dtTable IsNot Nothing Then
            Me.cbeServeur.Properties.BeginUpdate()
            ' The "TOUS" entry with id -1 means no server filter; AppliquerSelection tests it
            ' through Nom.
            Dim oServTous As New ServeurEBICS("TOUS", -1)
            Me.cbeServeur.Properties.Items.Add(oServTous)
            For Each drRow In dtTable.Rows
                ' The id is read as "SERVEUR.ID_SERVEUR" because both joined tables carry
                ' ID_SERVEUR, and the result keys the column by its table.
                Dim oServ As New ServeurEBICS(drRow.Item("NOM_SERVEUR"), drRow.Item("SERVEUR.ID_SERVEUR"))
                Me.cbeServeur.Properties.Items.Add(oServ)
            Next
            Me.cbeServeur.Properties.EndUpdate()
            ' Selecting the first entry raises SelectedIndexChanged, which the loading flag
            ' neutralises during Load.
            Me.cbeServeur.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Refills everything from the database and keeps the raw rows in DataTableRecuperee, which the
    ''' action handlers search later. It is called again after the diagnostic, after a suspension
    ''' and after a successful renewal. If the query returns Nothing, the grid, the combo and the
    ''' button states are left as they were.
    ''' </summary>
    Private Sub RemplirGrille()
        Dim rowOrigine As DataRow
        Dim rowDestination As DataRow
        Dim idxOrigine As Integer = 0
        Dim idxDestination As Integer = 0
        Dim strSQL As String = ""

        ' Selection de tous les utilisateurs
        strSQL = "SELECT *  FROM (( " & _
    " SERV_EBICS_PROFIL left join " & _
    " SERVEUR on SERV_EBICS_PROFIL.ID_SERVEUR=SERVEUR.ID_SERVEUR) left join " & _
    " SERV_EBICS on SERV_EBICS.ID_SERVEUR=SERVEUR.ID_SERVEUR) WHERE NOM_SERVEUR <> ''" & _
    "  ORDER BY NOM_SERVEUR;"

        DataTableRecuperee = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)

        If DataTableRecuperee IsNot Nothing Then
            ' BeginLoadData and EndLoadData bracket the bulk reload, so the table is rebuilt in
            ' one pass after Clear.
            DataTableGrille.BeginLoadData()
            DataTableGrille.Clear()

            Me.cbeProfil.Properties.BeginUpdate()
            ' The profile list is rebuilt on each call, always starting with "TOUS".
            Me.cbeProfil.Properties.Items.Clear()
            Me.cbeProfil.Properties.Items.Add("TOUS")
            For Each rowOrigine In DataTableRecuperee.Rows
                rowDestination = DataTableGrille.NewRow
                ' ETAT is 2 when STATUS is "OK" in any case, 1 when both INI and HIA are "OK" but
                ' STATUS is not, and otherwise 0. For example, STATUS NULL with INI "ok" and HIA
                ' "OK" gives 1, and INI "OK" with HIA NULL gives 0. The DBNull tests come first
                ' because DirectCast of a DBNull to String would fail.
                If Not IsDBNull(rowOrigine("STATUS")) AndAlso Not IsNothing(rowOrigine("STATUS")) AndAlso UCase(DirectCast(rowOrigine("STATUS"), String)) = "OK" Then
                    rowDestination("ETAT") = 2
                ElseIf Not IsDBNull(rowOrigine("INI")) AndAlso Not IsNothing(rowOrigine("INI")) AndAlso UCase(DirectCast(rowOrigine("INI"), String)) = "OK" AndAlso Not IsDBNull(rowOrigine("HIA")) AndAlso Not IsNothing(rowOrigine("HIA")) AndAlso UCase(DirectCast(rowOrigine("HIA"), String)) = "OK" Then
                    rowDestination("ETAT") = 1
                Else
                    rowDestination("ETAT") = 0
                End If
                rowDestination("SERVEUR") = rowOrigine("NOM_SERVEUR")
                ' Rewrites the raw row itself, so the handlers that later copy NOM_PROFIL_SE from
                ' DataTableRecuperee see the label "Transport (Tous utilisateurs)", not _DEFAULT_.
                rowOrigine("NOM_PROFIL_SE") = Replace(rowOrigine("NOM_PROFIL_SE"), "_DEFAULT_", "Transport (Tous utilisateurs)")
                rowDestination("PROFIL") = rowOrigine("NOM_PROFIL_SE")
                rowDestination("PARTNERID") = rowOrigine("PARTNERID")
                rowDestination("USERID") = rowOrigine("USERID")
                ' The hidden ID_SERVEUR and ID_PROFIL columns are how the handlers find this row
                ' again in DataTableRecuperee.
                rowDestination("ID_SERVEUR") = rowOrigine("SERVEUR.ID_SERVEUR")
                rowDestination("ID_PROFIL") = rowOrigine("ID_PROFIL")
                DataTableGrille.Rows.Add(rowDestination)
                ' One entry per row, so a profile name used on several servers appears several
                ' times in the combo.
                Me.cbeProfil.Properties.Items.Add(rowOrigine("NOM_PROFIL_SE").ToString)
            Next
            Me.cbeProfil.Properties.EndUpdate()

            DataTableGrille.EndLoadData()

            ' With no rows, diagnostic and suspension are disabled; single renewal is left as is
            ' and relies on its own row check.
            If Me.DataTableGrille.Rows.Count = 0 Then
                btnDiagnostic.Enabled = False
                btnSuspendre.Enabled = False
            Else
                btnDiagnostic.Enabled = True
                btnSuspendre.Enabled = True
            End If
            ' Resets the profile filter to "TOUS" after each refill.
            Me.cbeProfil.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Needs a focused data row; otherwise it shows alert 11172. The grid row only holds ids, so
    ''' the full record is looked up in DataTableRecuperee and rows(0) is used.
    ''' </summary>
    Private Sub btnDiagnostic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDiagnostic.Click
        If GridViewProfil.RowCount > 0 AndAlso Not IsNothing(GridViewProfil.GetFocusedDataRow) Then
            Dim idServeur As Integer = GridViewProfil.GetFocusedRowCellValue("ID_SERVEUR")
            Dim idProfil As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_PROFIL"))
            ' Builds a filter such as "SERVEUR.ID_SERVEUR=3 AND ID_PROFIL=7" from the two integer
            ' ids.
            Dim rows() As DataRow = DataTableRecuperee.Select("SERVEUR.ID_SERVEUR=" & idServeur & " AND ID_PROFIL=" & idProfil)

            ' Recup URL et HOSTID
            Dim user_server_dialog As New SuiteEntreprise.FormServeur(False, False)
            ' The FormServeur, built with (False, False), is used only to get a new row shaped
            ' like its DataTableServEbicsProfil. That row is kept in General.gRow, and the form is
            ' disposed once the row is filled.
            General.gRow = user_server_dialog.DataTableServEbicsProfil.NewRow
            General.gRow.Item("ID_PROFIL") = rows(0).Item("ID_PROFIL")
            General.gRow.Item("ID_SERVEUR") = rows(0).Item("SERVEUR.ID_SERVEUR")
            General.gRow.Item("NOM_PROFIL_SE") = rows(0).Item("NOM_PROFIL_SE")
            General.gRow.Item("NOM_PROFIL_EBICS") = rows(0).Item("NOM_PROFIL_EBICS")
            General.gRow.Item("PARTNERID") = rows(0).Item("PARTNERID")
            General.gRow.Item("USERID") = rows(0).Item("USERID")
            General.gRow.Item("CERT_AUTH_CONFIG") = rows(0).Item("CERT_AUTH_CONFIG")
            General.gRow.Item("CERT_ENCR_CONFIG") = rows(0).Item("CERT_ENCR_CONFIG")
            General.gRow.Item("CERT_SIGN_CONFIG") = rows(0).Item("CERT_SIGN_CONFIG")
            General.gRow.Item("MOT_DE_PASSE") = rows(0).Item("MOT_DE_PASSE")
            General.gRow.Item("AUTHENTIFICATIONVERSION") = rows(0).Item("AUTHENTIFICATIONVERSION")
            General.gRow.Item("ENCRYPTIONVERSION") = rows(0).Item("ENCRYPTIONVERSION")
            General.gRow.Item("SIGNATUREVERSION") = rows(0).Item("SIGNATUREVERSION")
            General.gRow.Item("INI") = rows(0).Item("INI")
            General.gRow.Item("HIA") = rows(0).Item("HIA")
            General.gRow.Item("STATUS") = rows(0).Item("STATUS")
            ' Only the three _NEW certificate columns go through TransformeCStr; the other columns
            ' are copied as they are.
            General.gRow.Item("CERT_AUTH_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_AUTH_CONFIG_NEW"), False, True)
            General.gRow.Item("CERT_ENCR_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_ENCR_CONFIG_NEW"), False, True)
            General.gRow.Item("CERT_SIGN_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_SIGN_CONFIG_NEW"), False, True)

            ' These values are taken before the FormServeur is disposed and are passed straight to
            ' the diagnostic form.
            Dim monStrPartnerId As String = rows(0).Item("PARTNERID")
            Dim monStrUserId As String = rows(0).Item("USERID")
            Dim monStrHostID As String = rows(0).Item("HOSTID")
            Dim monNomProfilSE As String = rows(0).Item("NOM_PROFIL_SE")
            Dim monIdProfil As Integer = idProfil
            Dim monStrUrl As String = rows(0).Item("URL")

            user_server_dialog.Dispose()
            General.gDataTable = Nothing

            ' The diagnostic is modal, and the grid is refilled whatever its result, so any state
            ' change shows in the ETAT column.
            Dim frmDiagnosticEBICS As New FormDiagnosticEBICS(monStrPartnerId, monStrUserId, monStrHostID, monNomProfilSE, monStrUrl, monIdProfil, idServeur)
            frmDiagnosticEBICS.ShowDialog()
            RemplirGrille()
        Else
            Alerte1.AlerteAfficherMessage(11172, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Opens FormRenouvellementEBICST modally, passing this form to it.
    ''' </summary>
    Private Sub btnRenouveler_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmRenouvellementEBICST As New FormRenouvellementEBICST(Me)
        frmRenouvellementEBICST.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation before checking the focused row. Then it reads the client path, loads
    ''' the server's URL, HostID and name, builds an SPR order command (the EBICS order type used
    ''' here) and refreshes the grid. Nothing is run if the path does not exist.
    ''' </summary>
    Private Sub btnSuspendre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSuspendre.Click
        Dim rep As DialogResult = DialogResult.None
        rep = DevExpress.XtraEditors.XtraMessageBox.Show("Voulez-vous suspendre le certificat sélectionné ?", "Suspension du certificat...", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If rep = DialogResult.Yes Then
            If GridViewProfil.RowCount > 0 AndAlso Not IsNothing(GridViewProfil.GetFocusedDataRow) Then

                Dim idServeur As Integer = GridViewProfil.GetFocusedRowCellValue("ID_SERVEUR")
                Dim idProfil As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_PROFIL"))
                Dim rows() As DataRow = DataTableRecuperee.Select("SERVEUR.ID_SERVEUR=" & idServeur & " AND ID_PROFIL=" & idProfil)

                Dim strCHEMIN_ETEBAC As String
                Dim GestionINI As New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                ' The default "-1" applies when the key is missing; File.Exists then fails, so no
                ' process is started.
                strCHEMIN_ETEBAC = GestionINI.LireINI("GENERAL", "ETEBAC", "-1")

                ' Il faut lancer la commande du client de transfert
                If File.Exists(strCHEMIN_ETEBAC) = True Then
                    Dim strSRV_URL As String = ""
                    Dim strSRV_HostId As String = ""
                    Dim strSRV_Profil_EBICS As String = ""
                    Dim strSRV_SERVER_NAME As String = ""
                    Dim strCommande As String
                    Dim strSQL As String

                    strSQL = "SELECT * FROM SERVEUR,SERV_EBICS WHERE SERVEUR.ID_SERVEUR=SERV_EBICS.ID_SERVEUR AND SERVEUR.ID_SERVEUR=" & idServeur & ";"
                    Dim DataTableServ As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
                    If DataTableServ IsNot Nothing Then
                        Dim rowServ As DataRow
                        ' The filter on the server id is expected to match one row. If several
                        ' match, the last one wins; if none match, the three values stay empty.
                        For Each rowServ In DataTableServ.Rows
                            strSRV_SERVER_NAME = rowServ("NOM_SERVEUR")
                            strSRV_HostId = rowServ("HostID")
                            strSRV_URL = rowServ("URL")
                        Next
                    End If
                    ' The program knows the profile by its suite name, the all-users transport
                    ' profile as _DEFAULT_, as in the diagnostic and the server's initialisation.
                    strSRV_Profil_EBICS = GridViewProfil.GetFocusedRowCellValue("PROFIL")
                    If strSRV_Profil_EBICS = "Transport (Tous utilisateurs)" Then strSRV_Profil_EBICS = "_DEFAULT_"

                    ' With URL u, HostID h, profile _DEFAULT_, server s and user p, this gives:
                    ' /ebi+"ordertype=SPR;URL=u;HostId=h;Profil_ebics=_DEFAULT_;server_name=s;"
                    ' /profils+"p". Quotes are removed from each value so none can end a quoted
                    ' argument early.
                    strCommande = " /ebi+" & Chr(34) & "ordertype=SPR;" & "URL=" & SansGuillemets(strSRV_URL) & ";" & "HostId=" & SansGuillemets(strSRV_HostId) & _
        ";" & "Profil_ebics=" & SansGuillemets(strSRV_Profil_EBICS) & ";" & "server_name=" & SansGuillemets(strSRV_SERVER_NAME) & ";" & Chr(34) & " /profils+" & Chr(34) & SansGuillemets(TurboDLL.General.gstrNomUtilisateurProfilEnCours) & Chr(34)
                    ' The grid is refilled as soon as LancerProcessus returns.
                    General.LancerProcessus(strCHEMIN_ETEBAC, General.gfrmMainForm, strCommande)
                    RemplirGrille()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes every double quote from the value, so it can sit inside a quoted command-line
    ''' argument.
    ''' </summary>
    Private Function SansGuillemets(ByVal strValeur As String) As String
        Return Replace(strValeur, Chr(34), "")
    End Function

    ''' <summary>
    ''' Rebuilds the grid filter from both combos on every change. Both set to "TOUS" clears the
    ''' filter. Otherwise it sets [SERVEUR], [PROFIL] or both joined by AND, with single quotes
    ''' doubled. For example, server "Nord" and profile "L'Equipe" give [SERVEUR] = 'Nord' AND
    ''' [PROFIL] = 'L''Equipe'.
    ''' </summary>
    Private Sub AppliquerSelection()
        If Not _blnLoadEnCours Then
            ' Resetting to an empty string first lets the test further down decide whether the
            ' profile condition needs an AND prefix.
            Me.GridViewProfil.ActiveFilterString = ""
            ' Items in cbeServeur are ServeurEBICS objects, while items in cbeProfil are plain
            ' strings, hence the cast on one side and ToString on the other.
            If DirectCast(cbeServeur.SelectedItem, SuiteEntreprise.FormGestionCertificatsEBICS.ServeurEBICS).Nom = "TOUS" AndAlso _
               cbeProfil.SelectedItem.ToString = "TOUS" Then
                Me.GridViewProfil.ActiveFilterString = Nothing
                Exit Sub
            End If
            If CType(cbeServeur.SelectedItem, SuiteEntreprise.FormGestionCertificatsEBICS.ServeurEBICS).Nom <> "TOUS" Then
                ' ToString on a ServeurEBICS returns its name, which matches the SERVEUR column of
                ' the grid.
                Me.GridViewProfil.ActiveFilterString = "[SERVEUR] = '" & Replace(cbeServeur.SelectedItem.ToString, "'", "''") & "'"
            End If
            If cbeProfil.SelectedItem.ToString <> "TOUS" Then
                If Me.GridViewProfil.ActiveFilterString = "" Then
                    Me.GridViewProfil.ActiveFilterString = "[PROFIL] = '" & Replace(cbeProfil.SelectedItem.ToString, "'", "''") & "'"
                Else
                    Me.GridViewProfil.ActiveFilterString = Me.GridViewProfil.ActiveFilterString & " AND [PROFIL] = '" & Replace(cbeProfil.SelectedItem.ToString, "'", "''") & "'"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Either combo changing recomputes the whole filter from both selections.
    ''' </summary>
    Private Sub cbeServeur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeServeur.SelectedIndexChanged
        AppliquerSelection()
    End Sub

    Private Sub cbeProfil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeProfil.SelectedIndexChanged
        AppliquerSelection()
    End Sub


    ''' <summary>
    ''' Sets the help parameters for the "CERTIFICATS" topic, then hands the request to the main
    ''' form's help handler.
    ''' </summary>
    Private Sub FormGestionCertificatsEBICS_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Aide.AideMajParametres("-1", "", "CERTIFICATS")

        Call General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Hides this form while the renewal dialog is open and shows it again afterwards. It prepares
    ''' General.gRow the same way as the diagnostic. It then opens FormServeurEbicsProfil in
    ''' "RenouvellementCertificats" mode with the URL, HOSTID, server name and this form's Name. The
    ''' grid is refilled only when the dialog returns OK.
    ''' </summary>
    Private Sub btnMonoRenouveler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonoRenouveler.Click
        If GridViewProfil.RowCount > 0 AndAlso Not IsNothing(GridViewProfil.GetFocusedDataRow) Then
            Me.Visible = False
            Dim idServeur As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_SERVEUR"))
            Dim idProfil As Integer = CInt(GridViewProfil.GetFocusedRowCellValue("ID_PROFIL"))
            Dim rows() As DataRow = DataTableRecuperee.Select("SERVEUR.ID_SERVEUR=" & idServeur & " AND ID_PROFIL=" & idProfil)

            ' Recup URL et HOSTID
            Dim user_server_dialog As New SuiteEntreprise.FormServeur(False, False)
            General.gRow = user_server_dialog.DataTableServEbicsProfil.NewRow
            General.gRow.Item("ID_PROFIL") = rows(0).Item("ID_PROFIL")
            General.gRow.Item("ID_SERVEUR") = rows(0).Item("SERVEUR.ID_SERVEUR")
            General.gRow.Item("NOM_PROFIL_SE") = rows(0).Item("NOM_PROFIL_SE")
            General.gRow.Item("NOM_PROFIL_EBICS") = rows(0).Item("NOM_PROFIL_EBICS")
            General.gRow.Item("PARTNERID") = rows(0).Item("PARTNERID")
            General.gRow.Item("USERID") = rows(0).Item("USERID")
            General.gRow.Item("CERT_AUTH_CONFIG") = rows(0).Item("CERT_AUTH_CONFIG")
            General.gRow.Item("CERT_ENCR_CONFIG") = rows(0).Item("CERT_ENCR_CONFIG")
            General.gRow.Item("CERT_SIGN_CONFIG") = rows(0).Item("CERT_SIGN_CONFIG")
            General.gRow.Item("MOT_DE_PASSE") = rows(0).Item("MOT_DE_PASSE")
            General.gRow.Item("AUTHENTIFICATIONVERSION") = rows(0).Item("AUTHENTIFICATIONVERSION")
            General.gRow.Item("ENCRYPTIONVERSION") = rows(0).Item("ENCRYPTIONVERSION")
            General.gRow.Item("SIGNATUREVERSION") = rows(0).Item("SIGNATUREVERSION")
            General.gRow.Item("INI") = rows(0).Item("INI")
            General.gRow.Item("HIA") = rows(0).Item("HIA")
            General.gRow.Item("STATUS") = rows(0).Item("STATUS")
            General.gRow.Item("CERT_AUTH_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_AUTH_CONFIG_NEW"), False, True)
            General.gRow.Item("CERT_ENCR_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_ENCR_CONFIG_NEW"), False, True)
            General.gRow.Item("CERT_SIGN_CONFIG_NEW") = TurboDLL.General.TransformeCStr(rows(0).Item("CERT_SIGN_CONFIG_NEW"), False, True)
            user_server_dialog.Dispose()
            General.gDataTable = Nothing

            ' URL, HOSTID and NOM_SERVEUR come from the joined SERVEUR and SERV_EBICS columns of
            ' the raw row.
            Dim dialog As New FormServeurEbicsProfil(idServeur, "RenouvellementCertificats", rows(0).Item("URL").ToString, rows(0).Item("HOSTID").ToString, rows(0).Item("NOM_SERVEUR").ToString, Me.Name)
            dialog.ShowDialog()
            If dialog.DialogResult = DialogResult.OK Then
                RemplirGrille()
            End If
            Me.Visible = True
        Else
            Alerte1.AlerteAfficherMessage(11172, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form.
    ''' </summary>
    Private Sub FormGestionCertificatsEBICS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode.Equals(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A server combo item pairing a name with a server id. ToString returns the name, so the combo
    ''' shows it and AppliquerSelection can filter on it; "TOUS" with id -1 stands for all servers.
    ''' </summary>
    Private Class ServeurEBICS
        Private _strNom As String
        Private _intID As Integer

        Public Sub New(ByVal strNom As String, ByVal intID As Integer)
            _strNom = strNom
            _intID = intID

        End Sub

        Public Overrides Function ToString() As String
            Return _strNom
        End Function

        Public Property Nom() As String
            Get
                Return _strNom
            End Get
            Set(ByVal value As String)
                _strNom = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return _intID
            End Get
            Set(ByVal value As Integer)
                _intID = value
            End Set
        End Property
    End Class
End Class
