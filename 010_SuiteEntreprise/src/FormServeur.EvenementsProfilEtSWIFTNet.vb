' These form handlers manage a server record's EBICS profiles and show the settings tab for each
' connection type. To edit a profile, the server is saved first, the focused row is passed through
' the shared General.gRow and General.gDataTable to a modal dialog, and General.gRow is then
' copied back into the matching grid row. Deleting a profile removes it from SERV_EBICS_PROFIL
' before removing it from the grid. Entering the PRINTER column launches the executable named in
' bpeuro.ini for an INITIALISATION order and previews the initialisation letter. The remaining
' handlers set default ports, pick folders and look up a bank's EBICS server name.
Imports TurboDLL

Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    'METHODES SUR LE PROFIL EBICS
    Private Sub btnModifierProfil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifierProfil.Click
        'On sauvegarde le serveur
        'Que si l'on est en modification ou en création
        'Si la sauvegarde ne c'est pas bien passée on sort
        If EnregistrerSiToutEstOk(Nothing) = False Then
            ' If EnregistrerSiToutEstOk returns False, the handler stops here, so the profile
            ' dialog never opens for a server that was not saved.
            Exit Sub
        End If
        If (DataTableServEbicsProfil.Rows.Count > 0) Then
            ' General.gRow and General.gDataTable are set before the dialog opens. After the
            ' dialog closes, the loop below reads its values from General.gRow.
            General.gRow = GridViewServEbicsProfil.GetDataRow(GridViewServEbicsProfil.FocusedRowHandle)
            General.gDataTable = DataTableServEbicsProfil
            Dim frm As New FormServeurEbicsProfil(intIdServeur, "modifier", txtEbicsURL.Text, txtEbicsHostID.Text, txtNomServeur.Text, Me.Name)
            frm.ShowDialog()
            ' The grid is updated only when the dialog leaves "OK" in its Tag. An empty Tag or any
            ' other value leaves the rows unchanged.
            If frm.Tag.ToString <> "" Then
                If frm.Tag.ToString = "OK" Then
                    ' The grid's BeginDataUpdate and the table's BeginLoadData suspend refreshes
                    ' and notifications while many fields change. They must stay paired with
                    ' EndLoadData and EndDataUpdate after the loop.
                    GridViewServEbicsProfil.BeginDataUpdate()
                    DataTableServEbicsProfil.BeginLoadData()
                    For Each ligne As DataRow In DataTableServEbicsProfil.Rows
                        ' Rows are matched on NOM_PROFIL_SE, with both sides passed through
                        ' TransformeCStr with the same flags. Every row whose name equals the
                        ' edited name gets the full set of copied fields.
                        If TurboDLL.General.TransformeCStr(General.gRow("NOM_PROFIL_SE"), False, True) = TurboDLL.General.TransformeCStr(ligne("NOM_PROFIL_SE"), False, True) Then
                            txtDataTable.Text = "MODIFICATION D'UNE LIGNE"
                            ligne("ID_PROFIL") = TurboDLL.General.TransformeCStr(General.gRow("ID_PROFIL"), False, True)
                            ligne("ID_SERVEUR") = TurboDLL.General.TransformeCStr(General.gRow("ID_SERVEUR"), False, True)
                            ligne("NOM_PROFIL_SE") = TurboDLL.General.TransformeCStr(General.gRow("NOM_PROFIL_SE"), False, True)
                            ligne("NOM_PROFIL_EBICS") = TurboDLL.General.TransformeCStr(General.gRow("NOM_PROFIL_EBICS"), False, True)
                            ligne("PARTNERID") = TurboDLL.General.TransformeCStr(General.gRow("PARTNERID"), False, True)
                            ligne("USERID") = TurboDLL.General.TransformeCStr(General.gRow("USERID"), False, True)
                            ligne("CERT_AUTH_CONFIG") = TurboDLL.General.TransformeCStr(General.gRow("CERT_AUTH_CONFIG"), False, True)
                            ligne("CERT_ENCR_CONFIG") = TurboDLL.General.TransformeCStr(General.gRow("CERT_ENCR_CONFIG"), False, True)
                            ligne("CERT_SIGN_CONFIG") = TurboDLL.General.TransformeCStr(General.gRow("CERT_SIGN_CONFIG"), False, True)
                            ligne("MOT_DE_PASSE") = TurboDLL.General.TransformeCStr(General.gRow("MOT_DE_PASSE"), False, True)
                            ligne("AUTHENTIFICATIONVERSION") = TurboDLL.General.TransformeCStr(General.gRow("AUTHENTIFICATIONVERSION"), False, True)
                            ligne("ENCRYPTIONVERSION") = TurboDLL.General.TransformeCStr(General.gRow("ENCRYPTIONVERSION"), False, True)
                            ligne("SIGNATUREVERSION") = TurboDLL.General.TransformeCStr(General.gRow("SIGNATUREVERSION"), False, True)
                            ligne("INI") = TurboDLL.General.TransformeCStr(General.gRow("INI"), False, True)
                            ligne("HIA") = TurboDLL.General.TransformeCStr(General.gRow("HIA"), False, True)
                            ligne("STATUS") = TurboDLL.General.TransformeCStr(General.gRow("STATUS"), False, True)
                            ' PRINTER gets the image held by PictureEdit1, not a value from
                            ' General.gRow. Every updated row therefore shows that same picture.
                            ligne("PRINTER") = PictureEdit1.Image
                            ' The "_DEFAULT_" and "Transport (Tous utilisateurs)" profiles are
                            ' added to the profile combo with image index 1. All other profiles
                            ' use index 0.
                            If ligne("NOM_PROFIL_SE").ToString = "_DEFAULT_" Or ligne("NOM_PROFIL_SE").ToString = "Transport (Tous utilisateurs)" Then
                                RepositoryItemImageComboBoxProfil.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(ligne("NOM_PROFIL_SE")), ligne("NOM_PROFIL_SE"), 1)})
                            Else
                                RepositoryItemImageComboBoxProfil.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(ligne("NOM_PROFIL_SE")), ligne("NOM_PROFIL_SE"), 0)})
                            End If
                        End If
                    Next
                    DataTableServEbicsProfil.EndLoadData()
                    GridViewServEbicsProfil.EndDataUpdate()
                End If
            End If
        Else
            ' With an empty profile table, alert 11172 is shown instead of the dialog.
            Alerte1.AlerteAfficherMessage(11172, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' The delete runs only after the user answers Yes to alert 6414. If nothing is focused, the
    ''' grid simply has nothing to act on.
    ''' </summary>
    Private Sub btnSupprimerProfil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerProfil.Click
        If (DataTableServEbicsProfil.Rows.Count > 0) Then
            If Alerte1.AlerteAfficherMessage(6414, "", "", "") = MsgBoxResult.Yes Then

                intRowHandle2 = -1
                Dim idProfil As Object = GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("ID_PROFIL"))
                Dim strReq As String = ""

                ' ID_PROFIL is concatenated without quotes, so it must be numeric text. For
                ' example, ID 7 gives "DELETE  FROM SERV_EBICS_PROFIL  WHERE ID_PROFIL = 7 ; ".
                strReq = "DELETE  FROM SERV_EBICS_PROFIL " & " WHERE ID_PROFIL = " & GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("ID_PROFIL")).ToString & " ; "
                ' A negative result from ExecuterRequete shows alert 8108 with the query text and
                ' exits, leaving the grid row in place.
                If TurboDLL.BaseDeDonnees.ExecuterRequete(strReq, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, True, -1, Nothing) < 0 Then
                    Alerte1.AlerteAfficherMessage(8108, strReq, "", "")
                    Exit Sub
                End If

                ' The grid row is removed only after the database delete succeeded. Focus then
                ' moves to the last remaining row; if no rows are left, nothing is selected.
                GridViewServEbicsProfil.DeleteSelectedRows()
                If GridViewServEbicsProfil.RowCount > 0 Then
                    SelectionnerLigneOuCellule(GridViewServEbicsProfil.RowCount - 1, "")
                End If
                txtDataTable.Text = "SUPPRESSION D'UNE LIGNE"

            End If
        Else
            Alerte1.AlerteAfficherMessage(51157, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Delete and Enter in the grid reuse the button handlers, passing Nothing for sender and args.
    ''' Neither handler reads those arguments.
    ''' </summary>
    Private Sub GridControlServEbicsProfil_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControlServEbicsProfil.KeyUp
        Select Case e.KeyCode
            Case Keys.Delete
                btnSupprimerProfil_Click(Nothing, Nothing)
            Case Keys.Enter
                btnModifierProfil_Click(Nothing, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' The tab shown follows the connection type, and BoutonTooltip1 is visible only for EBICS. An
    ''' unknown or empty type selects XTPAucun and leaves the tooltip's visibility as it was.
    ''' RedimensionnerForm runs after every change because the size of the selected tab differs.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim strCboType As String = TurboDLL.General.TransformeCStr(cboType.SelectedItem, False, True)
        Select Case strCboType
            Case "ETEBAC3"
                Me.XTCServeur.SelectedTabPage = Me.XTPEtebac3
                Me.BoutonTooltip1.Visible = False
            Case "EBICS"
                Me.XTCServeur.SelectedTabPage = Me.XTPEBICS
                Me.BoutonTooltip1.Visible = True
            Case _strFTP
                Me.XTCServeur.SelectedTabPage = Me.XTPFTP
                Me.BoutonTooltip1.Visible = False
            Case _strSWIFTNet
                Me.XTCServeur.SelectedTabPage = Me.XTPSWIFTNet
                Me.BoutonTooltip1.Visible = False
            Case Else
                Me.XTCServeur.SelectedTabPage = Me.XTPAucun
        End Select
        RedimensionnerForm()
    End Sub

    ''' <summary>
    ''' The letter is previewed only for a profile with all three X509 certificates and all three
    ''' hashes non-empty and with INI or HIA equal to 'OK'. Otherwise alert 51158 is shown.
    ''' intIdProfil is an Integer, so it is concatenated as a number.
    ''' </summary>
    Private Sub LettreInitialisation(ByVal intIdProfil As Integer)
        Dim strSQL As String = ""
        strSQL = " SELECT SERV_EBICS_PROFIL.ID_PROFIL, CERT_AUTH_CONFIG, CERT_ENCR_CONFIG, CERT_SIGN_CONFIG " & _
                " FROM SERV_EBICS_PROFIL " & _
                " WHERE SERV_EBICS_PROFIL.CERT_AUTH_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_ENCR_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_SIGN_X509 <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_AUTH_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_ENCR_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.CERT_SIGN_HASH <>'' " & _
                " AND SERV_EBICS_PROFIL.ID_PROFIL = " & intIdProfil & "" & _
                " AND  (INI = 'OK' OR HIA = 'OK') " & _
                " ; "


        Dim objList As DataTable = Nothing
        objList = BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleTransmission.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' When the query returns Nothing, the method exits without any alert, unlike the no-rows
        ' case below.
        If objList Is Nothing Then
            Exit Sub
        End If
        If objList.Rows.Count > 0 Then
            Dim rptLettre As New XR_TRANS_OperationDefaut_LettreInitialisation(intIdProfil)
            rptLettre.ExportOptions.PrintPreview.ShowOptionsBeforeExport = False
            rptLettre.ExportOptions.PrintPreview.SaveMode = DevExpress.XtraPrinting.SaveMode.UsingSaveFileDialog
            rptLettre.ShowPreviewMarginLines = False
            ' The print form is created on first use and kept in
            ' Impression.gfrmImpressionDevExpress, so later previews reuse it.
            If Impression.gfrmImpressionDevExpress Is Nothing Then Impression.gfrmImpressionDevExpress = New FormImpressionDevExpress()
            Impression.gfrmImpressionDevExpress.ShowPreview(rptLettre)
        Else
            Alerte1.AlerteAfficherMessage(51158, "", "", "")
        End If
    End Sub

    ''' <summary>
    ''' Entering the PRINTER column starts an external INITIALISATION order and then tries the
    ''' letter for the focused profile. Any exception is swallowed, and FocuserLaGrille runs either
    ''' way.
    ''' </summary>
    Private Sub GridViewServEbicsProfil_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles GridViewServEbicsProfil.FocusedColumnChanged
        Try
            Dim strCmd As String
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "PRINTER" Then

                Dim ficIniTransmission As GestionDesFichiersIni.GestionFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
                ' The executable path is read from the ETEBAC key of the GENERAL section in
                ' bpeuro.ini in the application folder. If the key is missing, the default "-1"
                ' fails File.Exists, and alert 51159 shows that path.
                Dim cFileToExecute As String = ficIniTransmission.LireINI("GENERAL", "ETEBAC", "-1")

                If IO.File.Exists(cFileToExecute) = True Then
                    ' The transport profile is sent as Profil_ebics=_DEFAULT_, and any other
                    ' profile is sent under its own name. For example, URL u, HostId H, profile P
                    ' and server S give:
                    ' /ebi+"ordertype=INITIALISATION;URL=u;HostId=H;Profil_ebics=P;server_name=S;"
                    ' /profils+"<current user profile>".
                    If GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("NOM_PROFIL_SE")).ToString = "Transport (Tous utilisateurs)" Then
                        strCmd = " /ebi+""ordertype=INITIALISATION;URL=" & txtEbicsURL.Text & ";HostId=" & txtEbicsHostID.Text & ";Profil_ebics=" & "_DEFAULT_" & ";server_name=" & txtNomServeur.Text & ";"" /profils+" & """" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """"
                        General.LancerProcessus(cFileToExecute, General.gfrmMainForm, strCmd)
                    Else
                        strCmd = " /ebi+""ordertype=INITIALISATION;URL=" & txtEbicsURL.Text & ";HostId=" & txtEbicsHostID.Text & ";Profil_ebics=" & GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("NOM_PROFIL_SE")).ToString & ";server_name=" & txtNomServeur.Text & ";"" /profils+" & """" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """"
                        General.LancerProcessus(cFileToExecute, General.gfrmMainForm, strCmd)
                    End If
                    ' The letter is attempted right after launch for the same ID_PROFIL. It
                    ' appears only if the database already meets the conditions in
                    ' LettreInitialisation.
                    LettreInitialisation(CInt(GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("ID_PROFIL"))))

                Else
                    Alerte1.AlerteAfficherMessage(51159, cFileToExecute, "", "")
                End If
            End If
        Catch ex As System.Exception
        End Try
        FocuserLaGrille("ID_PROFIL")
    End Sub

    Private Sub GridViewServEbicsProfil_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewServEbicsProfil.FocusedRowChanged
        Try
            ' A row change while PRINTER is focused only previews the letter. It does not launch
            ' the external order.
            If CType(sender, DevExpress.XtraGrid.Views.Grid.GridView).FocusedColumn.FieldName = "PRINTER" Then
                LettreInitialisation(CInt(GridViewServEbicsProfil.GetFocusedRowCellValue(GridViewServEbicsProfil.Columns("ID_PROFIL"))))
            End If
        Catch ex As System.Exception
        End Try
        FocuserLaGrille("ID_PROFIL")
    End Sub
    ''' <summary>
    ''' Hovering switches the button to the skinned default look, and MouseLeave restores UltraFlat
    ''' without the default look. The two handlers must stay symmetric.
    ''' </summary>
    Private Sub btnAjouterProfil_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAjouterProfil.MouseEnter
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = True
    End Sub

    Private Sub btnAjouterProfil_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAjouterProfil.MouseLeave
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        CType(sender, DevExpress.XtraEditors.SimpleButton).LookAndFeel.UseDefaultLookAndFeel = False
    End Sub

    ''' <summary>
    ''' Sends an HEV order with the same bpeuro.ini lookup and command layout as INITIALISATION, but
    ''' without a Profil_ebics part.
    ''' </summary>
    Private Sub SimpleButtonVersionServeur_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonVersionServeur.Click
        Dim strCmd As String

        Dim ficIniTransmission As GestionDesFichiersIni.GestionFichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim cFileToExecute As String = ficIniTransmission.LireINI("GENERAL", "ETEBAC", "-1")

        If IO.File.Exists(cFileToExecute) = True Then
            strCmd = " /ebi+""ordertype=HEV;URL=" & txtEbicsURL.Text & ";HostId=" & txtEbicsHostID.Text & ";server_name=" & txtNomServeur.Text & ";"" /profils+" & """" & TurboDLL.General.gstrNomUtilisateurProfilEnCours & """"
            General.LancerProcessus(cFileToExecute, General.gfrmMainForm, strCmd)
        Else
            Alerte1.AlerteAfficherMessage(51159, cFileToExecute, "", "")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' FolderBrowserDialog1 is shared by both SWIFTNet pickers. Cancelling leaves the text box
    ''' unchanged.
    ''' </summary>
    Private Sub ChoisirDossierRemises(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSWIFTNetDossierRemises.Click
        Dim result1 As DialogResult = Me.FolderBrowserDialog1.ShowDialog()
        If result1 = DialogResult.OK Then
            Me.txtSWIFTNetDossierRemises.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub ChoisirDossierReleves(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSWIFTNetDossierReleves.Click
        Dim result1 As DialogResult = Me.FolderBrowserDialog1.ShowDialog()
        If result1 = DialogResult.OK Then
            Me.txtSWIFTNetDossierReleves.Text = Me.FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub XTCServeur_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles XTCServeur.GotFocus
        ' With no type selected, no tab's field takes the focus.
        Dim strCboType As String = TurboDLL.General.TransformeCStr(cboType.SelectedItem, False, True)
        ' The cases mirror the type names used by cboType_SelectedIndexChanged, so focus goes to
        ' the first field of the tab that is shown.
        Select Case strCboType
            Case _strFTP
                Me.cboFTPType.Focus()
            Case _strSWIFTNet
                Me.cboChoixConnexionSWIFTNet.Focus()
            Case "EBICS"
                Me.txtEbicsURL.Focus()
            Case "ETEBAC3"
                Me.txtnumTranspac.Focus()
        End Select
    End Sub

    Private Sub cboFTPType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFTPType.SelectedIndexChanged
        ' Plain FTP gets port 21, and both FTPS variants and SFTP get 22. The Integer is converted
        ' implicitly to Text. A type outside these cases keeps the current port.
        Dim strCboType As String = cboFTPType.SelectedItem.ToString
        Select Case strCboType
            Case _strFTP_FTP
                Me.txtFTPPort.Text = 21
            Case _strFTP_FTPS_TLSExplicite
                Me.txtFTPPort.Text = 22
            Case _strFTP_FTPS_TLSImplicite
                Me.txtFTPPort.Text = 22
            Case _strFTP_SFTP
                Me.txtFTPPort.Text = 22
        End Select
    End Sub

    Private Sub cboChoixConnexionSWIFTNet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChoixConnexionSWIFTNet.SelectedIndexChanged
        ' Same port rule as the FTP combo, applied to the SWIFTNet connection field with string
        ' values.
        Dim strCboType As String = cboChoixConnexionSWIFTNet.SelectedItem.ToString
        Select Case strCboType
            Case _ServiceBureauFTP
                Me.txtSWIFTNetPort.Text = "21"
            Case _ServiceBureauFTPSExpliciteTLS
                Me.txtSWIFTNetPort.Text = "22"
            Case _ServiceBureauFTPSImpliciteTLS
                Me.txtSWIFTNetPort.Text = "22"
            Case _ServiceBureauSFTP
                Me.txtSWIFTNetPort.Text = "22"
        End Select
    End Sub

    ''' <summary>
    ''' Finds the EBICS server name for a bank code by joining file formats to servers in the BPEURO
    ''' database. Single quotes are doubled, so "A'B" is sent as 'A''B'. Only the first row is used,
    ''' and it also sets blnListeExhaustive. When there is no row or the result is Nothing, the
    ''' method returns an empty string and leaves the flag unchanged.
    ''' </summary>
    Public Function NomListeExhaustive(codeBanque As String) As String
        Dim strSQL As String = " SELECT Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur AS Nom_Ebics_Serveur, " & _
                                " Ebics_Serveur.CodeBanque AS CodeBanque, " & _
                                " Ebics_Etebac3_FileFormat.FileFormat AS FileFormat, " & _
                                " Ebics_Etebac3_FileFormat.FileFormatLibelle AS FileFormatLibelle, " & _
                                " Ebics_Etebac3_FileFormat.Code_Etebac AS Code_Etebac, " & _
                                " Ebics_Etebac3_FileFormat.Sens AS Sens, " & _
                                " Ebics_Serveur.ListeExhaustive AS ListeExhaustive " & _
                                " FROM Ebics_Etebac3_FileFormat INNER JOIN Ebics_Serveur ON Ebics_Etebac3_FileFormat.Nom_Ebics_Serveur = Ebics_Serveur.Nom_Ebics_Serveur " & _
                                " WHERE CodeBanque = '" & Replace(codeBanque, "'", "''") & "'"
        strSQL = strSQL & " ; "

        Dim lsteFileFormat As DataTable = Nothing
        lsteFileFormat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        If Not lsteFileFormat Is Nothing AndAlso lsteFileFormat.Rows.Count > 0 Then
            blnListeExhaustive = CBool(lsteFileFormat.Rows(0)("ListeExhaustive"))
            Return lsteFileFormat.Rows(0)("Nom_Ebics_Serveur").ToString
        End If
        Return String.Empty
    End Function

End Class
