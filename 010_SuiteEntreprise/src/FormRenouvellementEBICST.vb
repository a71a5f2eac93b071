' Shows the EBICS certificate triplets stored in PKCS12 form and renews the ones the user selects.
' Loading reads the warning delay from the INI file and fills three tables: servers per profile
' (DTInfoServ), profile names for the filter combo, and one grid row per triplet and profile
' (DTServerEBICS). The grid is filtered through the DataView behind GridView1, and UpdateGrid adds
' or removes the state clause. The renew button builds SQL updates and an HCS argument file from
' the selected rows, runs both update batches, then starts the external process on a
' BackgroundWorker. When that worker completes, the grid is reloaded.
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraEditors

Public Class FormRenouvellementEBICST

    Private ID_profile As Integer
    Private UserId As String
    Private PartnerId As String
    Private HostId As String
    Private URL As String
    Private FormParent As FormGestionCertificatsEBICS
    ''' <summary>
    ''' Number of months before expiry at which a triplet counts as close to expiring; 3 is the
    ''' default, and Load replaces it with the EBICS/WARNING_EXPIRATION INI value.
    ''' </summary>
    Private intWarning_Expiration As Integer = 3

    '------------------------------------------------------------------------
    ' PROCEDURE:	Contructeur de la classe 
    '               - Initialise les composants
    '------------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
        FormParent = Nothing
    End Sub

    ''' <summary>
    ''' Hides the calling management form while this one is open; FormClosing makes it visible
    ''' again.
    ''' </summary>
    Public Sub New(ByVal FormParent As FormGestionCertificatsEBICS)
        InitializeComponent()
        Me.Icon = General.IconeSuiteEntreprise
        GeneralRechercherControlATraduire(Me)
        Me.FormParent = FormParent
        Me.FormParent.Visible = False
    End Sub

#Region "Load"
    '------------------------------------------------------------------------
    ' PROCEDURE:	Evènement Load du formulaire
    '               Rempli le gridview des clés EBICS
    '------------------------------------------------------------------------
    Private Sub FormRenouvellementAuto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Load
        ' The order matters: the warning delay must be read before RemplirGVCertificats computes
        ' states, and the grid's data source must exist before setting SelectedIndex, because that
        ' raises SelectProfil_SelectedIndexChanged, which casts GridView1.DataSource to a
        ' DataView.
        Try
            intWarning_Expiration = GestionDesFichiersIni.LireFichierINI(GestionDesFichiersIni.gstrPathBPEtewIni, "EBICS", "WARNING_EXPIRATION", "3")
            ' RemplirInfoServeurs fills DTInfoServ, which BtnAuto_Click later searches by server
            ' ID to build its updates.
            RemplirProfils()
            Call RemplirInfoServeurs()
            Call RemplirGVCertificats() ' on recupère les données de la base pour le renouvellement
            CBVisualizeAll.Checked = False
            ' Setting this raises CBSelectAll_CheckedChanged, which marks every visible row as
            ' selected.
            CBSelectAll.Checked = True
            SelectProfil.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show("Erreur lors du remplissage DT in FormulaireRenouvellementTripletCertif: " & ex.Message)
        End Try
        ' Runs even after a load error, so the form still opens with whatever was filled, and the
        ' cursor starts in the password box.
        Me.Show()
        MdP.Focus()
    End Sub

    '------------------------------------------------------------------------
    ' PROCEDURE:	Remplissage de la grille grilleServeur
    '------------------------------------------------------------------------
    Private Sub RemplirInfoServeurs()
        Dim strRequete As String
        Dim TableOfInfoServeurs As System.Data.DataTable
        Dim TableRowServeur As System.Data.DataRow
        Dim intI As Integer

        'Recuperer les données 
        strRequete = _
        "SELECT ID_SERVEUR, NOM_PROFIL_SE, PARTNERID, USERID " & _
        "FROM SERV_EBICS_PROFIL ;"

        ' Gives one row per server/profile pairing; BtnAuto_Click reads the first row for a given
        ' ID_SERVEUR.
        TableOfInfoServeurs = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD())

        ' On modifie le datatable
        DTInfoServ.BeginLoadData()

        ' On supprime les lignes précédemment écrites.
        DTInfoServ.Clear()

        ' On ajoute une ligne vide
        TableRowServeur = DTInfoServ.NewRow()

        ' Copies the query rows into DTInfoServ one by one. With no rows the table stays empty,
        ' and any later lookup by server ID then has nothing to return.
        For intI = 0 To TableOfInfoServeurs.Rows.Count - 1
            TableRowServeur = DTInfoServ.NewRow()
            TableRowServeur.Item("IdServeur") = TableOfInfoServeurs.Rows(intI).Item("ID_SERVEUR")
            TableRowServeur.Item("Nom_Profil_SE") = TableOfInfoServeurs.Rows(intI).Item("NOM_PROFIL_SE")
            TableRowServeur.Item("PartnerId") = TableOfInfoServeurs.Rows(intI).Item("PARTNERID")
            TableRowServeur.Item("UserId") = TableOfInfoServeurs.Rows(intI).Item("USERID")
            DTInfoServ.Rows.Add(TableRowServeur)
        Next intI

        ' on a fini de charger les données dans la table
        DTInfoServ.EndLoadData()
    End Sub

    '------------------------------------------------------------------------
    ' PROCEDURE:	Remplissage de la grille grilleProfil
    '------------------------------------------------------------------------
    Private Sub RemplirProfils()
        Dim strRequete As String
        Dim TableOfProfil As DataTable
        'Recuperer les données 
        If (General.gblnProfilEnCoursAdministrateur) Then
            ' Administrators see every profile name, grouped so that each name appears once.
            strRequete = "" & _
            "SELECT NOM_PROFIL_SE FROM PROFILS " & _
            "GROUP BY NOM_PROFIL_SE ;"
        Else
            ' Other users see only the shared _DEFAULT_ profile and their own profile, with quotes
            ' in the name doubled for the SQL literal.
            strRequete = "" & _
           "SELECT NOM_PROFIL_SE FROM PROFILS " & _
           "WHERE NOM_PROFIL_SE='_DEFAULT_' OR NOM_PROFIL_SE='" & Replace(TurboDLL.General.gstrNomUtilisateurProfilEnCours, "'", "''") & " '  " & _
           "GROUP BY NOM_PROFIL_SE ;"
        End If


        TableOfProfil = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD())
        ' "TOUS" is always item 0, and SelectProfil_SelectedIndexChanged treats index 0 as "no
        ' profile filter".
        SelectProfil.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("TOUS", "TOUS", 2))
        Dim strNomDuProfile As String
        For intI = 0 To TableOfProfil.Rows.Count - 1
            strNomDuProfile = TableOfProfil.Rows(intI).Item("NOM_PROFIL_SE").ToString
            ' _DEFAULT_ is shown under the same display label that RemplirGVCertificats stores in
            ' NomProfil, so the LIKE filter on that label matches those rows.
            If (strNomDuProfile.Equals("_DEFAULT_")) Then
                strNomDuProfile = "Transport (Tous utilisateurs)"
                SelectProfil.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(strNomDuProfile, strNomDuProfile, 0))
            Else
                SelectProfil.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(strNomDuProfile, strNomDuProfile, 1))
            End If
        Next
    End Sub

    '------------------------------------------------------------------------
    ' PROCEDURE:	Remplissage de la grille grilleServeurs et du Combobox
    '------------------------------------------------------------------------
    Private Sub RemplirServeurs()
        Dim strRequete As String
        Dim TableOfServeurs As System.Data.DataTable
        Dim TableRowServeur As System.Data.DataRow
        Dim intI As Integer

        'Recuperer les données 
        strRequete = "" & _
        "SELECT ID_SERVEUR, NOM_SERVEUR, TYPE_SERVEUR, CODE_BANQUE FROM SERVEUR ;"
        ' Fills DTServeurs and sets up SelectServeur as a lookup whose value is Id_serveur and
        ' whose display text is Nom_serveur.
        TableOfServeurs = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD())

        ' On modifie le datatable
        DTServeurs.BeginLoadData()

        ' On supprime les lignes précédemment écrites.
        DTServeurs.Clear()

        ' Initialisation de la gridLookUpEdit:
        SelectServeur.Properties.DataSource = DTServeurs
        SelectServeur.Properties.ValueMember = "Id_serveur"
        SelectServeur.Properties.DisplayMember = "Nom_serveur"

        ' Colonnes saisissables, tout le reste est en lecture seule.
        SelectServeur.Properties.Columns.Clear()
        SelectServeur.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Id_serveur", 0, ""))
        SelectServeur.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nom_serveur", 1, "Nom"))
        SelectServeur.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type_serveur", 2, "Type"))
        SelectServeur.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code_banque", 3, "Code"))

        ' The ID column stays hidden, and only name, type and bank code are shown.
        SelectServeur.Properties.Columns(0).Visible = False
        SelectServeur.Properties.Columns(1).Width = 100
        SelectServeur.Properties.Columns(2).Width = 40
        SelectServeur.Properties.Columns(3).Width = 30

        ' On ajoute une ligne vide
        TableRowServeur = DTServeurs.NewRow()
        ' Id 0 / "TOUS" is placed first; the grid's Divers strings all start with "0;", so the
        ' server filter on ID 0 matches every row.
        TableRowServeur("Id_serveur") = 0
        TableRowServeur("Nom_serveur") = "TOUS"
        TableRowServeur("Type_serveur") = ""
        TableRowServeur("Code_banque") = ""
        DTServeurs.Rows.Add(TableRowServeur)

        ' Each SERVEUR row follows the "TOUS" row, in query order.
        For intI = 0 To TableOfServeurs.Rows.Count - 1
            TableRowServeur = DTServeurs.NewRow()
            TableRowServeur.Item("Id_serveur") = TableOfServeurs.Rows(intI).Item("ID_SERVEUR")
            TableRowServeur.Item("Nom_serveur") = TableOfServeurs.Rows(intI).Item("NOM_SERVEUR")
            TableRowServeur.Item("Type_serveur") = TableOfServeurs.Rows(intI).Item("TYPE_SERVEUR")
            TableRowServeur.Item("Code_banque") = TableOfServeurs.Rows(intI).Item("CODE_BANQUE")
            DTServeurs.Rows.Add(TableRowServeur)
        Next intI

        ' on a fini de charger les données dans la table
        DTServeurs.EndLoadData()
    End Sub

    '------------------------------------------------------------------------
    ' PROCEDURE:	Remplissage de la gridView gridViewCertificats
    '------------------------------------------------------------------------
    Private Sub RemplirGVCertificats()
        Dim strRequeteAfficheTableCles As String
        Dim TableDesCertificats As System.Data.DataTable

        'Recuperer les données 
        strRequeteAfficheTableCles = "" + _
        "SELECT * FROM (((PROFILS p " & _
        "INNER JOIN SERV_EBICS_PROFIL sep ON p.ID_PROFIL=sep.ID_PROFIL)" & _
        "INNER JOIN SERV_EBICS         se ON sep.ID_SERVEUR=se.ID_SERVEUR)" & _
        "INNER JOIN SERVEUR s ON s.ID_SERVEUR=se.ID_SERVEUR) " & _
        "WHERE sep.CERT_SIGN_CONFIG like 'PKCS12%';"
        ' Each result row joins one profile to one EBICS server; only pairings whose signature
        ' config starts with PKCS12 are kept.
        TableDesCertificats = RecupererDonneesBase(strRequeteAfficheTableCles, ListeModule.ModuleTransmission.BDD())

        '--------------------------------------------------------------------
        ' Mise à jour du datatable
        '--------------------------------------------------------------------

        ' On modifie le datatable 
        DTServerEBICS.BeginLoadData()

        ' On supprime les lignes précédemment écrites.
        DTServerEBICS.Clear()

        If TableDesCertificats.Rows.Count < 0 Then Exit Sub

        Dim dr As DataRow
        Dim certEBICSAuth As String = "" ' Cles de connections EBICS
        Dim certEBICSEncr As String = ""
        Dim certEBICSSign As String = ""
        Dim strAuth As String = ""
        Dim strEncr As String = ""
        Dim strSign As String = ""
        Dim strInfoFichiersTriplets As String = ""
        Dim strNomProfil As String = ""
        Dim resultToSearch As DataRow()

        Dim intindiceCouleurTriplet As Integer

        'On remplie le datatable d'exports certificats EBICS
        For intI = 0 To TableDesCertificats.Rows.Count - 1
            Try
                ' Each query row either becomes a new grid row or is merged into an existing one
                ' with the same triplet files and profile label.
                dr = DTServerEBICS.NewRow
                intindiceCouleurTriplet = 8
                ' The X509 columns hold base64 certificates. A DBNull value, bad base64 or an
                ' unreadable certificate throws, and that row is logged and left out of the grid.
                certEBICSAuth = TableDesCertificats.Rows(intI).Item("CERT_AUTH_X509")
                certEBICSEncr = TableDesCertificats.Rows(intI).Item("CERT_ENCR_X509")
                certEBICSSign = TableDesCertificats.Rows(intI).Item("CERT_SIGN_X509")

                ' On créée les trois certificats à partir des données base 64
                Dim certificateAuth As New Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(certEBICSAuth))
                Dim certificateEncr As New Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(certEBICSEncr))
                Dim certificateSign As New Security.Cryptography.X509Certificates.X509Certificate2(Convert.FromBase64String(certEBICSSign))

                ' On récupère les chemins vers les certificats
                strAuth = TableDesCertificats.Rows(intI).Item("CERT_AUTH_CONFIG").ToString.Replace("PKCS12;", "").Replace(";", "")
                strEncr = TableDesCertificats.Rows(intI).Item("CERT_ENCR_CONFIG").ToString.Replace("PKCS12;", "").Replace(";", "")
                strSign = TableDesCertificats.Rows(intI).Item("CERT_SIGN_CONFIG").ToString.Replace("PKCS12;", "").Replace(";", "")

                ' InfoTriplet holds "auth;encr;sign". BtnAuto_Click and the tooltip split it back
                ' into exactly three parts.
                strInfoFichiersTriplets = strAuth.ToString & ";" & strEncr.ToString & ";" & strSign.ToString
                ' Quotes in both values are doubled because they are placed inside
                ' DataTable.Select string literals.
                resultToSearch = DTServerEBICS.Select("InfoTriplet =" & "'" & strInfoFichiersTriplets.Replace("'", "''") & "'" & " AND NomProfil=" & "'" & If(TableDesCertificats.Rows(intI).Item("p.NOM_PROFIL_SE").ToString.Equals("_DEFAULT_"), "Transport (Tous utilisateurs)", TableDesCertificats.Rows(intI).Item("p.NOM_PROFIL_SE").ToString).Replace("'", "''") & "'")

                ' Same triplet and profile already in the grid: the server ID, server name and
                ' profile ID are appended to the ";"-lists and NbServeur is increased, so one
                ' renewal covers every server sharing the files. For example, Divers "0;4" becomes
                ' "0;4;9".
                If resultToSearch.Length > 0 Then
                    resultToSearch(0)("IdsProfil") = resultToSearch(0)("IdsProfil").ToString & ";" & TableDesCertificats.Rows(intI).Item("p.ID_PROFIL").ToString
                    resultToSearch(0)("NbServeur") = Convert.ToInt32(resultToSearch(0)("NbServeur")) + 1
                    resultToSearch(0)("NomServeur") = resultToSearch(0)("NomServeur").ToString & ";" & TableDesCertificats.Rows(intI).Item("NOM_SERVEUR").ToString
                    resultToSearch(0)("Divers") = resultToSearch(0)("Divers").ToString & ";" & TableDesCertificats.Rows(intI).Item("s.ID_SERVEUR").ToString
                    Continue For
                End If

                ' On créée le nom du triplet de certificats
                strAuth = strAuth.ToString.Substring(0, strAuth.Length - 9)
                strEncr = strEncr.ToString.Substring(0, strEncr.Length - 9)
                strSign = strSign.ToString.Substring(0, strSign.Length - 9)

                ' If all three trimmed paths are equal, the grid shows that single file name.
                ' Otherwise it shows a placeholder, and the tooltip lists the three paths.
                If (strAuth.Equals(strEncr) AndAlso strEncr.Equals(strSign)) Then
                    dr.Item("Certificat") = IO.Path.GetFileName(strAuth)
                Else
                    dr.Item("Certificat") = " ---- voir triplet ---- "
                End If
                dr.Item("InfoTriplet") = strInfoFichiersTriplets

                ' Calcul de la date d'expiration la plus proche
                Dim dateExpir1 As Date = certificateAuth.NotAfter.Date
                Dim dateExpir2 As Date = certificateEncr.NotAfter.Date
                Dim dateExpir3 As Date = certificateSign.NotAfter.Date

                If (dateExpir1 <= dateExpir2 AndAlso dateExpir1 <= dateExpir3) Then
                    dr.Item("DateExpiration") = dateExpir1
                    intindiceCouleurTriplet = GetIconeCertificat(dateExpir1)
                ElseIf (dateExpir2 <= dateExpir3) Then
                    dr.Item("DateExpiration") = dateExpir2
                    intindiceCouleurTriplet = GetIconeCertificat(dateExpir2)
                Else
                    dr.Item("DateExpiration") = dateExpir3
                    intindiceCouleurTriplet = GetIconeCertificat(dateExpir3)
                End If
                ' A row is preselected only when its state index leaves remainder 2 modulo 3, e.g.
                ' 8 (8 mod 3 = 2). The values 7 and 6 give 1 and 0 and leave the row unselected.
                If (intindiceCouleurTriplet Mod 3) = 2 Then
                    dr.Item("Selection") = True
                Else
                    dr.Item("Selection") = False
                End If

                If (TableDesCertificats.Rows(intI).Item("p.NOM_PROFIL_SE").ToString.Equals("_DEFAULT_")) Then
                    strNomProfil = "Transport (Tous utilisateurs)"
                Else
                    strNomProfil = TableDesCertificats.Rows(intI).Item("p.NOM_PROFIL_SE").ToString
                End If
                dr.Item("NbServeur") = 1
                dr.Item("NomServeur") = TableDesCertificats.Rows(intI).Item("NOM_SERVEUR").ToString
                dr.Item("Etat") = intindiceCouleurTriplet
                ' Divers starts with a "0" entry ahead of the server IDs. BtnAuto_Click removes it
                ' so that the server IDs line up by index with IdsProfil and NomServeur.
                dr.Item("Divers") = "0" & ";" & TableDesCertificats.Rows(intI).Item("s.ID_SERVEUR").ToString
                ' IdsProfil and NomServeur have no leading entry, so position j in each list
                ' refers to the same server/profile pairing.
                dr.Item("IdsProfil") = TableDesCertificats.Rows(intI).Item("p.ID_PROFIL").ToString
                dr.Item("NomProfil") = strNomProfil
                dr.Item("PasswordProfil") = TableDesCertificats.Rows(intI).Item("p.MOT_DE_PASSE").ToString
                dr.Item("IdServeur") = TableDesCertificats.Rows(intI).Item("sep.ID_SERVEUR").ToString
                dr.Item("URLServeur") = TableDesCertificats.Rows(intI).Item("URL").ToString
                dr.Item("HostID") = TableDesCertificats.Rows(intI).Item("HOSTID").ToString
                dr.Item("UserID") = TableDesCertificats.Rows(intI).Item("USERID").ToString
                dr.Item("PartnerID") = TableDesCertificats.Rows(intI).Item("PARTNERID").ToString

                DTServerEBICS.Rows.Add(dr)
            Catch ex As Exception
                Dim strLocalLogs As String = ""
                TurboDLL.General.AddErreurSev2ToLog("Erreur lors du chargement d'un triplet de certificats EBICS. ERROR: " & ex.Message)
            End Try

        Next

        ' on a fini de charger les données dans la table
        DTServerEBICS.EndLoadData()
        ' Rebinds the grid to the refilled table, which is also the path RunWorkerCompleted uses
        ' after a renewal.
        Me.GridView1.GridControl.DataSource = DTServerEBICS

        'on tri le gridview par date de certificats
        GridView1.Columns("DateExpiration").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        ' Clearing both password boxes after each reload means a later renewal needs the password
        ' typed again.
        ResetPassword()
    End Sub
    ''' <summary>
    ''' With typeIcon 0, any date earlier than now plus intWarning_Expiration months plus 5 days
    ''' returns 7; this includes dates already past. Later dates return 6. For example, with 3
    ''' months, a certificate ending in 2 months gives 7. A typeIcon of 1 shifts each result down by
    ''' 3.
    ''' </summary>
    Private Function GetIconeCertificat(ByVal date_expir As Date, Optional ByVal typeIcon As Integer = 0) As Integer
        If (date_expir < Now.AddMonths(intWarning_Expiration).AddDays(5)) Then
            Return 7 - (typeIcon * 3) 'avertissement
        End If

        If (date_expir < Now) Then
            Return 8 - (typeIcon * 3) 'certificat expiré
        End If
        Return 6 - (typeIcon * 3) 'OK
    End Function
    Private Sub GridView1_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView1.RowClick
        If GridView1.GetDataRow(e.RowHandle)("Selection") Then
            GridView1.GetDataRow(e.RowHandle)("Selection") = False
        Else
            GridView1.GetDataRow(e.RowHandle)("Selection") = True
        End If
        ' BtnAuto and CBSelectAll are enabled only while at least one row that passes the current
        ' filter is selected.
        If GetNumberOfSelectedRows(GridView1) > 0 Then
            BtnAuto.Enabled = True
            CBSelectAll.Enabled = True
        Else
            BtnAuto.Enabled = False
            CBSelectAll.Enabled = False
        End If

    End Sub

    Private Sub SelectServeur_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectServeur.EditValueChanged
        ' Each Divers value starts with "0;", so choosing ID 0 turns "0;4;9" into ";0;4;9;", which
        ' matches "%;0;%", and every row passes. The filter replaces any profile filter, and
        ' UpdateGrid then adds the state clause again.
        Dim MyDV As DataView = GridView1.DataSource
        ' LIKE matches a whole ID within the ";" list of server IDs.
        MyDV.RowFilter = "';' + Divers + ';' LIKE '%;" & SelectServeur.EditValue.ToString & ";%'"
        UpdateGrid()
    End Sub

    Private Sub SelectProfil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectProfil.SelectedIndexChanged
        Dim MyDV As DataView = GridView1.DataSource
        Dim indice As Integer = SelectProfil.SelectedIndex
        ' Index 0 is the "TOUS" item, so the filter is cleared. Any other item filters NomProfil
        ' by substring, and UpdateGrid then applies the state clause.
        If (indice = 0) Then
            MyDV.RowFilter = ""
        Else
            MyDV.RowFilter = "NomProfil LIKE '%" & SelectProfil.SelectedItem.ToString & "%'"
        End If
        UpdateGrid()
    End Sub

    Private Sub CBSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSelectAll.CheckedChanged
        If CBSelectAll.Checked Then
            ' RowCount and row handles cover only rows that pass the filter, so hidden rows keep
            ' their Selection value.
            For intI = 0 To GridView1.RowCount - 1
                GridView1.GetDataRow(intI)("Selection") = True
                BtnAuto.Enabled = True
            Next
        Else
            For intI = 0 To GridView1.RowCount - 1
                GridView1.GetDataRow(intI)("Selection") = False
                BtnAuto.Enabled = False
            Next
        End If
    End Sub

    Private Sub FormRenouvellementAuto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the second constructor sets FormParent, so a form opened without a parent has
        ' nothing to show again.
        If (FormParent Is Nothing = False) Then FormParent.Visible = True
    End Sub

    Private Sub FormRenouvellementAuto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode.Equals(Keys.Escape) Then Me.Close()
    End Sub

#End Region

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        Try
            ' Handles only the certificate grid; for other controls, e.Info is left unchanged.
            If (e.SelectedControl Is GridControl1) = False Then Return

            Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridControl1.GetViewAt(e.ControlMousePosition)

            If (view Is Nothing) = True Then Return

            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            If Not (hi.Column Is Nothing) Then
                Dim rowHandle As Integer = hi.RowHandle
                If rowHandle < 0 Then Return 'ligne vide

                ' The key combines the hit zone and the row handle, so the tooltip is rebuilt when
                ' the mouse moves to another row or zone.
                Dim key As Object = hi.HitTest.ToString + rowHandle.ToString()
                Dim stringtoDisplay As String = ""

                Dim row As DataRow = GridView1.GetDataRow(rowHandle)
                Dim dateExpir As Date = row("DateExpiration")

                ' The certificate and profile columns list the three triplet paths, one per line.
                ' Every other column lists the servers the renewal would touch.
                If hi.Column.FieldName.Equals("Certificat") OrElse hi.Column.FieldName.Equals("NomProfil") Then
                    info = New DevExpress.Utils.ToolTipControlInfo()
                    Dim TabInfo = row("InfoTriplet").ToString.Split(";")

                    stringtoDisplay = TabInfo(0) & Environment.NewLine & _
                                        TabInfo(1) & Environment.NewLine & _
                                        TabInfo(2)
                Else
                    ' fonction creant le tableau contenant tous les serveurs modifies par le renouvellement
                    Dim TabNomServeur = row("NomServeur").ToString.Split(";")
                    ' For NomServeur "BANK A;BANK B", the text after the translated heading is "1)
                    ' BANK A" and "2) BANK B".
                    stringtoDisplay = Traduire("Le renouvellement de ce triplet impactera les serveurs suivants:")
                    Dim j As Integer = 0
                    For Each item As String In TabNomServeur
                        j += 1
                        stringtoDisplay = stringtoDisplay & Environment.NewLine & j & ") " & item
                    Next
                End If
                info = New DevExpress.Utils.ToolTipControlInfo(key, stringtoDisplay)
                ' The tooltip icon uses the same state index as the row, taken from the
                ' ImgCollectionCertif image list.
                info.ToolTipImage = ImgCollectionCertif.Images(GetIconeCertificat(dateExpir))
            End If

            If (info Is Nothing) = False Then
                e.Info = info
            End If
        Catch ex As Exception
            ' Any exception here only stops the tooltip from showing; it is neither logged nor
            ' displayed.
            Dim strerr As String = ex.Message
        End Try
    End Sub

#Region "Renouvellement + PROGRESSBAR + BackGround"
    '------------------------------------------------------------------------
    ' Private Sub BtnAuto_Click
    '------------------------------------------------------------------------
    Private Sub BtnAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAuto.Click
        'check if inputs equals outputs
        If (MdP.Text.Equals(MdP2.Text) = False) Then
            ' Both password boxes must match before anything is written or started.
            XtraMessageBox.Show(Traduire("Mot de passe choisi incohérent. Veuillez confirmer le bon mot de passe."), Traduire("Mot de passe invalide"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            MdP.Focus()
            Exit Sub
        End If

        ' if password is empty
        If (MdP.Text.Equals("")) Then
            ' An empty password is allowed, but only after the user answers Yes.
            Dim dlgR = XtraMessageBox.Show(Traduire("Êtes-vous sûr de vouloir choisir un mot de passe vide pour les nouveaux certificats ?"), Traduire("Mot de passe vide"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If (dlgR = Windows.Forms.DialogResult.No) Then
                MdP.Focus()
                Exit Sub
            End If
        End If


        ' --- on initialise les variables necessaires au bon déroulement de la fonction
        ' DECLARATIONS GENERALES
        Dim ListeUpdateBasesTransactions As New List(Of String)
        Dim ListeUpdateProfilTransactions As New List(Of String)
        Dim intServeurAModifier As Integer = 0 'nbre de certificats à modifier

        ' On crée le fichier temporaire avec la liste des triplets à renouveller
        Dim strFilenameOfTempFileCertToRenew As String = "Certificate_To_Renew.tmp"
        ' The argument file sits in the "log" folder under the startup path. StreamWriter replaces
        ' any earlier content, so each click starts a fresh list.
        Dim strPATHDossierTemp As String = IO.Path.Combine(Application.StartupPath, "log")
        strFilenameOfTempFileCertToRenew = IO.Path.Combine(strPATHDossierTemp, strFilenameOfTempFileCertToRenew)
        Dim sw As New IO.StreamWriter(strFilenameOfTempFileCertToRenew)

        ' --- on traite ligne par ligne et ajoute des commandes à ListeUpdateBasesTransactions et à ListeUpdateProfilTransactions
        Dim NomTripletsEbicsAuth As String
        Dim NomTripletsEbicsEncr As String
        Dim NomTripletsEbicsSign As String
        Dim HostId As String
        Dim UserId As String
        Dim PartnerId As String
        Dim URLServVac As String
        Dim NomProfil As String
        Dim TabInfoSrv As String()
        Dim TabIdProfil As String()
        Dim TabStrInfoTriplet As String()

        ' Only rows that pass the filter and have Selection set are renewed, one set of new file
        ' names per triplet.
        For indice = 0 To GridView1.RowCount - 1
            If GridView1.GetDataRow(indice)("Selection") Then
                Dim TabStrInfoTripletAModifier As String() = GridView1.GetDataRow(indice)("InfoTriplet").ToString.Split(";")
                ' Each new file name is derived from the matching current path, in auth, encr,
                ' sign order.
                NomTripletsEbicsAuth = General.GenerateNewCertificateName(TabStrInfoTripletAModifier(0))
                NomTripletsEbicsEncr = General.GenerateNewCertificateName(TabStrInfoTripletAModifier(1))
                NomTripletsEbicsSign = General.GenerateNewCertificateName(TabStrInfoTripletAModifier(2))
                UserId = GridView1.GetDataRow(indice)("UserID").ToString
                PartnerId = GridView1.GetDataRow(indice)("PartnerID").ToString
                HostId = GridView1.GetDataRow(indice)("HostID").ToString
                URLServVac = GridView1.GetDataRow(indice)("URLServeur").ToString
                NomProfil = GridView1.GetDataRow(indice)("NomProfil").ToString

                TabInfoSrv = GridView1.GetDataRow(indice)("NomServeur").ToString.Split(";")
                TabIdProfil = GridView1.GetDataRow(indice)("IdsProfil").ToString.Split(";")
                TabStrInfoTriplet = GridView1.GetDataRow(indice)("Divers").ToString.Split(";")
                Dim TabToInt As New List(Of String)(TabStrInfoTriplet)
                ' Drops the leading "0" entry of Divers, so TabToInt(j), TabIdProfil(j) and
                ' TabInfoSrv(j) all describe the same server/profile pairing.
                TabToInt.RemoveAt(0)

                For j = 0 To TabToInt.Count - 1
                    ' Takes the first DTInfoServ row with this server ID. If none is found,
                    ' indexing (0) throws.
                    Dim rowInfoBDDServeur As DataRow = DTInfoServ.Select("IdServeur = " & TabToInt(j))(0)
                    ' Each server/profile pairing gets one SERV_EBICS_PROFIL update, one PROFILS
                    ' update and one HCS line in the file, all using the same new file names.
                    Dim StrSTYLEUpdate As String = GetUPDATE_SERVER_EBICS_PROFIL(TabToInt(j), rowInfoBDDServeur("Nom_Profil_SE"), rowInfoBDDServeur("PartnerId"), rowInfoBDDServeur("UserId"), TabIdProfil(j), NomTripletsEbicsAuth, NomTripletsEbicsEncr, NomTripletsEbicsSign)
                    Dim StrProfilUpdate As String = GetUPDATE_PROFIL_EBICS(rowInfoBDDServeur("Nom_Profil_SE"), TabIdProfil(j), NomTripletsEbicsAuth, NomTripletsEbicsEncr, NomTripletsEbicsSign)
                    ' The HOSTID and URL come from fresh queries to SERV_EBICS for this server ID,
                    ' not from the grid row.
                    Dim StrArgsHSC As String = GetArgsShellHCS(GetHOSTIDFromID(TabToInt(j)), GetURLFromID(TabToInt(j)), NomProfil, TabInfoSrv(j))
                    ListeUpdateBasesTransactions.Add(StrSTYLEUpdate)
                    ListeUpdateProfilTransactions.Add(StrProfilUpdate)
                    sw.WriteLine(StrArgsHSC)
                    intServeurAModifier = intServeurAModifier + 1
                Next

            End If
        Next

        ' The file is closed before any early exit, so the external process later reads a complete
        ' list.
        sw.Close()

        ' With no selected rows nothing is written to the database, and the empty file is left on
        ' disk.
        If intServeurAModifier = 0 Then
            Exit Sub
        End If

        ' --- lancement des commandes SQL
        LabelPB.Text = "Mis à jour bases ..."
        ' OrElse skips the PROFILS batch when the SERV_EBICS_PROFIL batch returns a negative
        ' result. If only the second batch fails, nothing here undoes the first. Either failure
        ' stops the renewal before the process starts.
        If (ExecuterTransaction(ListeUpdateBasesTransactions, ListeModule.ModuleTransmission.BDD()) < 0 OrElse _
            ExecuterTransaction(ListeUpdateProfilTransactions, ListeModule.ModuleTransmission.BDD()) < 0) Then
            XtraMessageBox.Show("Erreur lors de l'update SERV_EBICS_PROFIL ou PROFILS", "Mise à jour des bases de données", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' --- prepare the arguments of the shell
        PBar.Visible = True
        LabelPB.Visible = True
        LabelPB.Text = "HCS en cours ..."
        Dim strProfil = ""
        ' When profile management is active and a user profile is set, that profile is passed;
        ' otherwise _DEFAULT_ is passed.
        If (TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso Not (TurboDLL.General.gstrNomUtilisateurProfilEnCours = "")) Then strProfil = " /profils=""" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """" Else strProfil = " /profils=_DEFAULT_"
        ' Gives the process the file path and the new password in quotes, plus the current profile
        ' or _DEFAULT_.
        Dim args = "/renewcert+" & strProfil & ";filename=""" & strFilenameOfTempFileCertToRenew & """;mdp=""" & MdP.Text & """ /profils+""" & If(TurboDLL.General.gstrNomUtilisateurProfilEnCours = "", "_DEFAULT_", TurboDLL.General.gstrNomUtilisateurProfilEnCours) & """"
        ' The launch runs off the UI thread. RunWorkerAsync throws if the worker is still busy
        ' from an earlier click.
        BackgroundWorker1.RunWorkerAsync(args)

    End Sub ' fin BtnAuto_Click
#End Region

    ''' <summary>
    ''' Turns the display label back into _DEFAULT_ so the process receives the stored profile name.
    ''' </summary>
    Private Function GetArgsShellHCS(ByVal strHOST_ID As String, ByVal strURL As String, ByVal strNOM_PROFIL As String, ByVal strNOM_SERVEUR As String) As String
        If (TransformeCStr(strNOM_PROFIL) = "Transport (Tous utilisateurs)") Then
            strNOM_PROFIL = "_DEFAULT_"
        End If

        ' For example, host H1, URL u, profile P and server S give
        ' /ebi+"ordertype=HCS;URL=u;HostId=H1;Profil_ebics=P;server_name=S;" followed by the
        ' /profils+ part for the current user.
        Return "/ebi+""ordertype=HCS;URL=" & strURL & ";HostId=" & strHOST_ID & ";Profil_ebics=" & strNOM_PROFIL & ";server_name=" & strNOM_SERVEUR & ";"" /profils+""" & If(TurboDLL.General.gstrNomUtilisateurProfilEnCours = "", "_DEFAULT_", TurboDLL.General.gstrNomUtilisateurProfilEnCours) & """"
    End Function
    ''' <summary>
    ''' Writes the new PKCS12 file names straight into the profile's CONFIG_CERT_* columns. Only the
    ''' profile ID is used in the WHERE clause.
    ''' </summary>
    Private Function GetUPDATE_PROFIL_EBICS(ByVal strNomProfil As String, ByVal strIdProfil As String, ByVal EbicsAuth As String, ByVal EbicsEncr As String, ByVal EbicsSign As String) As String
        Dim CMDUpdateProfils As String
        CMDUpdateProfils = "UPDATE PROFILS SET "
        ' Quotes in file names are doubled, so "a'b.p12" is stored as 'PKCS12;a''b.p12'.
        ' Convert.ToInt32 throws on a non-numeric ID, so only a number reaches the SQL.
        CMDUpdateProfils += " CONFIG_CERT_AUTH = '" & "PKCS12;" & Replace(EbicsAuth, "'", "''") & "', " & _
                            " CONFIG_CERT_ENCR = '" & "PKCS12;" & Replace(EbicsEncr, "'", "''") & "', " & _
                            " CONFIG_CERT_SIGN = '" & "PKCS12;" & Replace(EbicsSign, "'", "''") & "' " & _
                            " WHERE ID_PROFIL = " & Convert.ToInt32(strIdProfil) & ";"
        Return CMDUpdateProfils
    End Function
    ''' <summary>
    ''' Writes the new file names into the *_CONFIG_NEW columns of the single row matching both the
    ''' profile ID and the server ID. The current *_CONFIG columns are left unchanged.
    ''' </summary>
    Private Function GetUPDATE_SERVER_EBICS_PROFIL(ByVal strID_SERVEUR As String, ByVal strNOM_PROFIL As String, ByVal strPARTNER_ID As String, ByVal strUSER_ID As String, ByVal strID_PROFIL As String, ByVal EbicsAuth As String, ByVal EbicsEncr As String, ByVal EbicsSign As String) As String
        Dim CMDUpdateSTYLE As String
        CMDUpdateSTYLE = "UPDATE SERV_EBICS_PROFIL SET "
        CMDUpdateSTYLE += " CERT_AUTH_CONFIG_NEW = '" & "PKCS12;" & Replace(EbicsAuth, "'", "''") & "', " & _
                          " CERT_ENCR_CONFIG_NEW = '" & "PKCS12;" & Replace(EbicsEncr, "'", "''") & "', " & _
                          " CERT_SIGN_CONFIG_NEW = '" & "PKCS12;" & Replace(EbicsSign, "'", "''") & "' " & _
                          " WHERE ID_PROFIL = " & Convert.ToInt32(strID_PROFIL) & _
                          " AND ID_SERVEUR = " & Convert.ToInt32(strID_SERVEUR) & ";"
        Return CMDUpdateSTYLE
    End Function


    ''' <summary>
    ''' Starts an executable and blocks until it exits. Start or wait failures are logged with the
    ''' file name rather than raised.
    ''' </summary>
    Private Sub LaunchCommandeLine(ByVal exe As String, Optional ByVal args As String = "")
        Dim procStartInfo As New ProcessStartInfo
        procStartInfo.CreateNoWindow = False
        ' UseShellExecute must be False for ProcessStartInfo to start the file directly with the
        ' given arguments.
        procStartInfo.UseShellExecute = False
        procStartInfo.FileName = exe
        procStartInfo.WindowStyle = ProcessWindowStyle.Hidden
        procStartInfo.Arguments = args

        Try
            ' Create the process
            Using proc As Process = Process.Start(procStartInfo)
                ' Wait for the process to stop running
                proc.WaitForExit()
            End Using
        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de l'exécution du " & procStartInfo.FileName & ". ERROR: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. The executable path is read from GENERAL/ETEBAC in bpeuro.ini
    ''' next to the application, with "-1" as the default when the key is missing.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim mIniFile As New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath + "\bpeuro.ini")
        Dim strEtebac As String = mIniFile.LireINI("GENERAL", "ETEBAC", "-1")
        Dim frmPrincipal As Form = General.gfrmMainForm
        ' Passes the argument string built in BtnAuto_Click, together with the main form, to
        ' General.LancerProcessus.
        General.LancerProcessus(strEtebac, frmPrincipal, e.Argument)
    End Sub

    ''' <summary>
    ''' Raised back on the UI thread; the grid is reloaded so the renewed triplets show their new
    ''' dates and states.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        PBar.Visible = False
        LabelPB.Text = Traduire("Renouvellement complété.")
        ' Reloading also clears both password boxes through ResetPassword.
        RemplirGVCertificats()
        UpdateGrid()
    End Sub

#Region "Test de la méthode"
    Private Sub CBVisualizeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBVisualizeAll.CheckedChanged
        UpdateGrid()
    End Sub

#End Region


    ''' <summary>
    ''' Unless "visualize all" is checked, the filter keeps only rows whose Etat is 1, 3 or 7,
    ''' combined with AND after any server or profile filter.
    ''' </summary>
    Private Sub UpdateGrid()
        Dim MyDV As DataView = GridView1.DataSource

        If CBVisualizeAll.Checked = True Then
            ' The " AND (...)" form must be removed first. Removing the inner text first would
            ' leave " AND ()" behind. For example, "NomProfil LIKE '%X%' AND (Etat = 1 OR Etat=3
            ' OR Etat=7)" becomes "NomProfil LIKE '%X%'".
            MyDV.RowFilter = MyDV.RowFilter.Replace(" AND (Etat = 1 OR Etat=3 OR Etat=7)", "")
            MyDV.RowFilter = MyDV.RowFilter.Replace("Etat = 1 OR Etat=3 OR Etat=7", "")
        Else
            ' An empty filter receives the bare state clause; an existing filter has the clause
            ' appended in parentheses.
            If MyDV.RowFilter.Equals("") Then MyDV.RowFilter = String.Format("Etat = 1 OR Etat=3 OR Etat=7") Else MyDV.RowFilter += " AND (Etat = 1 OR Etat=3 OR Etat=7)"
        End If
        RefreshLabelGrid(MyDV)
    End Sub

    ''' <summary>
    ''' When no row passes the filter, the info label is shown and select-all is disabled.
    ''' </summary>
    Private Sub RefreshLabelGrid(ByVal v As DataView)
        'on affiche le label pour identifier que ya pas de certif expiré
        'sinon on le cache
        If (v.Count = 0) Then
            LabelGridView.Visible = True
            CBSelectAll.Enabled = False
        Else
            LabelGridView.Visible = False
            CBSelectAll.Enabled = True
        End If
    End Sub

    Private Sub ResetPassword()
        MdP.Text = ""
        MdP2.Text = ""
    End Sub

    ''' <summary>
    ''' Counts rows with Selection set among the rows that pass the DataView filter. Rows filtered
    ''' out are not counted.
    ''' </summary>
    Private Function GetNumberOfSelectedRows(ByVal DG As DevExpress.XtraGrid.Views.Grid.GridView) As Integer
        GetNumberOfSelectedRows = 0
        ' Convert.ToBoolean throws on a DBNull Selection value.
        For Each rowDr As DataRowView In DG.DataSource
            If System.Convert.ToBoolean(rowDr("Selection")) = True Then
                GetNumberOfSelectedRows += 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Callers pass the server ID as a string, which becomes an Integer here. If no SERV_EBICS row
    ''' exists for that ID, Rows(0) throws.
    ''' </summary>
    Private Function GetHOSTIDFromID(ByVal IdServeur As Integer) As String
        Dim strRequete As String = String.Empty
        Dim dtServ As DataTable
        strRequete = "SELECT HOSTID FROM SERV_EBICS WHERE ID_SERVEUR=" & IdServeur & ";"
        dtServ = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD())
        Return dtServ.Rows(0)("HOSTID")
    End Function


    ''' <summary>
    ''' Same lookup as GetHOSTIDFromID, returning the URL column, and it throws the same way when
    ''' the server ID has no row.
    ''' </summary>
    Private Function GetURLFromID(ByVal IdServeur As Integer) As String
        Dim strRequete As String = String.Empty
        Dim dtServ As DataTable
        strRequete = "SELECT URL FROM SERV_EBICS WHERE ID_SERVEUR=" & IdServeur & ";"
        dtServ = RecupererDonneesBase(strRequete, ListeModule.ModuleTransmission.BDD())
        Return dtServ.Rows(0)("URL")
    End Function

End Class
