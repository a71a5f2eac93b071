' Manages the server-editing form's field state: taking a snapshot of entered values, validating
' them by server type (ETEBAC3, EBICS, SWIFTNet, FTP), detecting unsaved changes, clearing the
' form, loading EBICS profiles into their grid and refreshing the confirmation address from the
' bank code. MAJstrTabDonneesInitialesForm fills strTabDonneesInitialesForm, and
' TestModificationChampsServeur later compares the current fields against it, so both must list
' the same 19 values in the same order. strCodeBanqueInitial is shared by ViderChampsServeur and
' MajDonneesConfirmation to decide whether a bank-code lookup is needed. Validation methods focus
' the offending control and return a numeric message code, with 0 meaning the fields passed.
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FormServeur
    Inherits XtraForm

    ''' <summary>
    ''' Stores the current field values as the reference for change detection; call it after loading
    ''' or saving a server so that TestModificationChampsServeur then returns 0. Index positions
    ''' matter: 0 to 5 are general data, 6 to 14 the positioned ETEBAC3 fields, 15 to 17 EBICS and
    ''' 18 txtDataTable.
    ''' </summary>
    Private Sub MAJstrTabDonneesInitialesForm()

        '-----------------------------------
        'Mise à jour du tableau des champs initiaux
        '--------------------------------------  

        strTabDonneesInitialesForm = {txtNomServeur.Text, _
            cboType.Text, _
            txtnumCodeBanque.Text, _
            txtAdresseConf.Text, _
            txtnumTranspac.Text, _
            txtDonneesCompl.Text, _
            txtIdentClient.Text, _
            txtnumPosIdentClient.Text, _
            txtnumLongIdentClient.Text, _
            txtMotDePasse.Text, _
            txtnumPosMotDePasse.Text, _
            txtnumLongMotDePasse.Text, _
            txtComplIdent.Text, _
            txtnumPosComplIdent.Text, _
            txtnumLongComplIdent.Text, _
            txtEbicsURL.Text, _
            cboEbicsPays.Text, _
            txtEbicsHostID.Text, _
            txtDataTable.Text}
    End Sub

    ''' <summary>
    ''' Checks the common fields first, in a fixed order (name, bank code, type, confirmation
    ''' address), then only the branch matching the selected type. The first failure focuses its
    ''' control and returns its code, so only one problem is reported per call.
    ''' </summary>
    Private Function TestValidationChamps() As Integer

        'renvoie un code d'erreur

        If txtNomServeur.Text = "" Then
            txtNomServeur.Focus()
            Return (5200)
        End If

        If txtnumCodeBanque.Text = "" Then
            txtnumCodeBanque.Focus()
            Return (5202)
        End If

        If cboType.Text = "" Then
            cboType.Focus()
            Return (5376)
        End If

        ' The confirmation address goes through the shared web-address check; a False result stops
        ' with 5219, the same code the EBICS URL checks return.
        If General.GeneralControlerAdresseWeb(txtAdresseConf.Text) = False Then
            txtAdresseConf.Focus()
            Return (5219)
        End If

        ' ETEBAC3 requires a Transpac number, then checks the three positioned fields in this
        ' order: client identifier, password, identification complement; the first non-zero code
        ' returned stops validation.
        If TransformeCStr(cboType.SelectedItem, False, True) = "ETEBAC3" Then

                If txtnumTranspac.Text = "" Then
                    txtnumTranspac.Focus()
                    Return (5201)
                End If

                Dim intCodeRetour As Integer
                intCodeRetour = TestValidationChampServeur("identifiant client")
                If intCodeRetour <> 0 Then
                    Return intCodeRetour
                End If

                intCodeRetour = TestValidationChampServeur("mot de passe")
                If intCodeRetour <> 0 Then
                    Return intCodeRetour
                End If

                intCodeRetour = TestValidationChampServeur("cplt identification")
                If intCodeRetour <> 0 Then
                    Return intCodeRetour
                End If

        ElseIf TransformeCStr(cboType.SelectedItem, False, True) = "EBICS" Then

            'Contrôle du pays
            Select Case cboEbicsPays.Text
                ' FR and DE have empty case bodies, so they simply continue to the URL check; any
                ' other country, including an empty one, returns 5542.
                Case "FR"
                Case "DE"
                Case Else
                    cboEbicsPays.Focus()
                    Return (5542)  '5542,"Le service EBICS pour le pays indiqué n'est pas encore disponible."
            End Select

            'Contrôle de la ServiceURL
            If txtEbicsURL.Text = "" Then
                'Le champ "URL du service EBICS" doit être renseigné pour établir la liaison EBICS.
                txtEbicsURL.Focus()
                ' An empty URL returns the same 5219 code as a malformed one, so the caller's
                ' message cannot tell them apart.
                Return (5219)  'L’adresse Web n’est pas au format SSL (https : / /)
            ElseIf General.GeneralControlerAdresseWeb(txtEbicsURL.Text) = False Then
                txtEbicsURL.Focus()
                Return (5219)  'L’adresse Web n’est pas au format SSL (https : / /)
            End If

            'Contrôle du HostID
            If txtEbicsHostID.Text = "" Then
                txtEbicsHostID.Focus()
                Return (5366)  '5366: Identifiant d’Hôte
            End If

        ElseIf TransformeCStr(cboType.SelectedItem, False, True) = _strSWIFTNet Then

            ' SWIFTNet fields are tested in an ElseIf chain, so only the first empty field is
            ' reported: connection choice 53999, then host, port, identifier, password, service,
            ' BIC, requester and responder as 53991 to 53998.
            If cboChoixConnexionSWIFTNet.SelectedItem.ToString = "" Then
                cboChoixConnexionSWIFTNet.Focus()
                Return (53999)
            ElseIf txtSWIFTNetHote.Text = "" Then
                txtSWIFTNetHote.Focus()
                Return (53991)
            ElseIf txtSWIFTNetPort.Text = "" Then
                txtSWIFTNetPort.Focus()
                Return (53992)
            ElseIf txtSWIFTNetIdentifiant.Text = "" Then
                txtSWIFTNetIdentifiant.Focus()
                Return (53993)
            ElseIf txtSWIFTNetMotDePasse.Text = "" Then
                txtSWIFTNetMotDePasse.Focus()
                Return (53994)
            ElseIf txtSWIFTNetService.Text = "" Then
                txtSWIFTNetService.Focus()
                Return (53995)
            ElseIf txtSWIFTNetBIC.Text = "" Then
                txtSWIFTNetBIC.Focus()
                Return (53996)
            ElseIf txtSWIFTNetRequester.Text = "" Then
                txtSWIFTNetRequester.Focus()
                Return (53997)
            ElseIf txtSWIFTNetResponder.Text = "" Then
                txtSWIFTNetResponder.Focus()
                Return (53998)
            End If

        ElseIf TransformeCStr(cboType.SelectedItem, False, True) = _strFTP Then

            ' FTP reuses the SWIFTNet codes for its matching fields: type 53999, host 53991, port
            ' 53992, identifier 53993, password 53994.
            If cboFTPType.SelectedItem.ToString = "" Then
                cboFTPType.Focus()
                Return (53999)
            ElseIf txtFTPHote.Text = "" Then
                txtFTPHote.Focus()
                Return (53991)
            ElseIf txtFTPPort.Text = "" Then
                txtFTPPort.Focus()
                Return (53992)
            ElseIf txtFTPIdentifiant.Text = "" Then
                txtFTPIdentifiant.Focus()
                Return (53993)
            ElseIf txtFTPMotDePasse.Text = "" Then
                txtFTPMotDePasse.Focus()
                Return (53994)
            End If

        End If

        ' Reached when every applicable check passes; a type matching none of the four branches is
        ' validated on the common fields only.
        Return (0)

    End Function

    ''' <summary>
    ''' Reloads the EBICS profile grid for the server in intIdServeur: it empties
    ''' DataTableServEbicsProfil, reads SERV_EBICS_PROFIL rows, copies each column as text, adds a
    ''' profile entry to the grid's image combo, and then selects the first row.
    ''' </summary>
    Private Sub PreremplirDataGridServEbicsProfil()

        'RAZ du DataTable
        DataTableServEbicsProfil.BeginLoadData()
        ' Clearing before the query means that a failed lookup or a server with no profiles leaves
        ' the grid empty instead of showing the previous server's profiles.
        DataTableServEbicsProfil.Clear()
        DataTableServEbicsProfil.EndLoadData()

        'Préremplissage depuis la BDD
        Dim sSQL As String = " SELECT ID_PROFIL, " & _
        " ID_SERVEUR, " & _
        " NOM_PROFIL_SE, " & _
        " NOM_PROFIL_EBICS, " & _
        " PARTNERID, " & _
        " USERID, " & _
        " CERT_AUTH_CONFIG, " & _
        " CERT_ENCR_CONFIG, " & _
        " CERT_SIGN_CONFIG, " & _
        " MOT_DE_PASSE, " & _
        " AUTHENTIFICATIONVERSION, " & _
        " ENCRYPTIONVERSION, " & _
        " SIGNATUREVERSION, " & _
        " INI, " & _
        " HIA, " & _
        " STATUS " & _
        " FROM SERV_EBICS_PROFIL " & _
        " WHERE ID_SERVEUR = " & intIdServeur & " ; "

        Dim R As DataTable = Nothing

        R = BaseDeDonnees.RecupererDonneesBase(sSQL, _
                                               AccesModules.ListeModule.ModuleTransmission.BDD(), _
                                               True, Nothing, -1, Nothing, Nothing)
        ' A Nothing result ends the method with the table already emptied and no row selected.
        If R Is Nothing Then Exit Sub

        If R.Rows.Count > 0 Then

            Dim T As New DataTable
            Dim nouvelleLigne As DataRow = Nothing

            ' Construction du stock
            T.BeginLoadData()

            'Parcours des lignes
            For Each Ligne As DataRow In R.Rows
                ' Rows come from DataTableServEbicsProfil.NewRow so they carry the grid table's
                ' schema; each source value is converted with TransformeCStr using the same flags
                ' as elsewhere in this form.
                nouvelleLigne = DataTableServEbicsProfil.NewRow
                nouvelleLigne.Item("ID_PROFIL") = TransformeCStr(Ligne.Item("ID_PROFIL"), False, True)
                nouvelleLigne.Item("ID_SERVEUR") = TransformeCStr(Ligne.Item("ID_SERVEUR"), False, True)
                nouvelleLigne.Item("NOM_PROFIL_SE") = TransformeCStr(Ligne.Item("NOM_PROFIL_SE"), False, True)
                nouvelleLigne.Item("NOM_PROFIL_EBICS") = TransformeCStr(Ligne.Item("NOM_PROFIL_EBICS"), False, True)
                nouvelleLigne.Item("PARTNERID") = TransformeCStr(Ligne.Item("PARTNERID"), False, True)
                nouvelleLigne.Item("USERID") = TransformeCStr(Ligne.Item("USERID"), False, True)
                nouvelleLigne.Item("CERT_AUTH_CONFIG") = TransformeCStr(Ligne.Item("CERT_AUTH_CONFIG"), False, True)
                nouvelleLigne.Item("CERT_ENCR_CONFIG") = TransformeCStr(Ligne.Item("CERT_ENCR_CONFIG"), False, True)
                nouvelleLigne.Item("CERT_SIGN_CONFIG") = TransformeCStr(Ligne.Item("CERT_SIGN_CONFIG"), False, True)

                nouvelleLigne.Item("MOT_DE_PASSE") = TransformeCStr(Ligne.Item("MOT_DE_PASSE"), False, True)
                nouvelleLigne.Item("AUTHENTIFICATIONVERSION") = TransformeCStr(Ligne.Item("AUTHENTIFICATIONVERSION"), False, True)

                nouvelleLigne.Item("ENCRYPTIONVERSION") = TransformeCStr(Ligne.Item("ENCRYPTIONVERSION"), False, True)
                nouvelleLigne.Item("SIGNATUREVERSION") = TransformeCStr(Ligne.Item("SIGNATUREVERSION"), False, True)
                nouvelleLigne.Item("INI") = TransformeCStr(Ligne.Item("INI"), False, True)

                nouvelleLigne.Item("HIA") = TransformeCStr(Ligne.Item("HIA"), False, True)
                nouvelleLigne.Item("STATUS") = TransformeCStr(Ligne.Item("STATUS"), False, True)

                ' Every row receives the same image from PictureEdit1 in its PRINTER column.
                nouvelleLigne.Item("PRINTER") = PictureEdit1.Image

                'AJout de la ligne
                DataTableServEbicsProfil.Rows.Add(nouvelleLigne)

                ' Both _DEFAULT_ and "Transport (Tous utilisateurs)" produce one combo item shown
                ' as "Transport (Tous utilisateurs)" with value _DEFAULT_ and image index 1; any
                ' other profile uses its own name as text and value with image index 0. Items are
                ' appended to the existing list.
                If nouvelleLigne.Item("NOM_PROFIL_SE").ToString = "_DEFAULT_" Or nouvelleLigne.Item("NOM_PROFIL_SE").ToString = "Transport (Tous utilisateurs)" Then
                    RepositoryItemImageComboBoxProfil.Items.AddRange({New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Transport (Tous utilisateurs)", "_DEFAULT_", 1)})
                Else
                    RepositoryItemImageComboBoxProfil.Items.AddRange({New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(nouvelleLigne.Item("NOM_PROFIL_SE"), String), nouvelleLigne.Item("NOM_PROFIL_SE"), 0)})
                End If

            Next

            ' Constuction du stock
            T.EndLoadData()

            'Sélectionner la première ligne
            SelectionnerLigneOuCellule(0, "")

        End If

    End Sub

    ''' <summary>
    ''' Checks one of the three positioned ETEBAC3 fields, chosen by strNomDonnee, against its
    ''' position and length boxes, working on those controls directly. Returns 0 when valid,
    ''' otherwise an error code from that field's set. An unrecognised name leaves empty
    ''' placeholder boxes and yields 0.
    ''' </summary>
    Private Function TestValidationChampServeur(ByRef strNomDonnee As String) As Integer

        'renvoie un code d'erreur

        Dim txtnumPosChampServeur As New ControlUtil.TextboxNum
        ' These new controls only act as placeholders; the Select Case swaps them for references
        ' to the form's real controls, so Focus calls below act on visible fields.
        Dim txtnumLongChampServeur As New ControlUtil.TextboxNum
        Dim txtRefChampServeur As New TextEdit

        ' Codes are derived from two bases per field; for the client identifier (5203, 5604):
        ' missing value 5203, missing position 5204, length too short for the value 5605, position
        ' plus length past 81 gives 5604.
        Dim intNumCodeErreurPos As Integer = 0
        Dim intNumCodeErreurLong As Integer = 0
        Dim intNumCodeErreurLongPasse As Integer = 0
        Dim intLongBonne As Integer = 0
        Dim intTestTailleChamp As Integer = 0

        'récupération des champs 
        Select Case strNomDonnee
            Case "identifiant client"
                txtnumPosChampServeur = txtnumPosIdentClient
                txtnumLongChampServeur = txtnumLongIdentClient
                txtRefChampServeur = txtIdentClient
                'Numéros d'erreurs
                intNumCodeErreurPos = 5203
                intNumCodeErreurLongPasse = 5604
            Case "mot de passe"
                txtnumPosChampServeur = txtnumPosMotDePasse
                txtnumLongChampServeur = txtnumLongMotDePasse
                txtRefChampServeur = txtMotDePasse
                'Numéros d'erreurs
                intNumCodeErreurPos = 5205
                intNumCodeErreurLongPasse = 5606
            Case "cplt identification"
                txtnumPosChampServeur = txtnumPosComplIdent
                txtnumLongChampServeur = txtnumLongComplIdent
                txtRefChampServeur = txtComplIdent
                'Numéros d'erreurs
                intNumCodeErreurPos = 5207
                intNumCodeErreurLongPasse = 5608
        End Select

        'Controle de validation des champs
        If txtRefChampServeur.Text <> "" Then
            ' A value without a position sets base+1 and focuses the position box; there is no
            ' early return here, so the code comes back through the final Return.
            If txtnumPosChampServeur.Text = "" Then
                intNumCodeErreurLong = intNumCodeErreurPos + 1
                txtnumPosChampServeur.Focus()
            Else
                If txtnumLongChampServeur.Text <> "" Then
                    ' A declared length shorter than the text is rejected immediately: length 5
                    ' with a 7-character client identifier returns 5605.
                    If CInt(txtnumLongChampServeur.Text) < txtRefChampServeur.Text.Length Then
                        intNumCodeErreurLong = intNumCodeErreurLongPasse + 1
                        txtnumLongChampServeur.Focus()
                        Return intNumCodeErreurLong
                    Else
                        intLongBonne = CInt(txtnumLongChampServeur.Text)
                    End If
                Else
                    ' With no declared length, the value's own length is used for the bound check.
                    intLongBonne = txtRefChampServeur.Text.Length
                End If

                ' Position plus length may reach 81 but not exceed it: position 75 with length 8
                ' gives 83 and returns the field's length base (5604 for the client identifier);
                ' position 70 with length 8 gives 78 and passes.
                If CInt(txtnumPosChampServeur.Text) + intLongBonne > 81 Then
                    intNumCodeErreurLong = intNumCodeErreurLongPasse
                    txtnumPosChampServeur.Focus()
                Else
                    intNumCodeErreurLong = 0
                End If
            End If
        Else
            ' With no value and no position (empty, or 0 as a stored server gives it) there is
            ' nothing to check, so the result is 0.
            If txtnumPosChampServeur.Text = "" OrElse CInt(txtnumPosChampServeur.Text) = 0 Then
                intNumCodeErreurLong = 0
            Else
                ' A non-zero position with no value returns the field's base code and focuses the
                ' value box.
                intNumCodeErreurLong = intNumCodeErreurPos
                txtRefChampServeur.Focus()
            End If
        End If

        Return intNumCodeErreurLong

    End Function

    ''' <summary>
    ''' Returns 0 when the fields still match the snapshot, otherwise a code naming the first
    ''' changed group: 2 for general data (indices 0 to 5), 1 for positioned ETEBAC3 fields (6 to
    ''' 14), 3 for EBICS (15 to 17), 4 for txtDataTable (18). The snapshot must have been filled
    ''' beforehand.
    ''' </summary>
    Private Function TestModificationChampsServeur() As Integer

        TestModificationChampsServeur = 0

        ' This array must list the same controls in the same order as
        ' MAJstrTabDonneesInitialesForm, since comparison is by index.
        Dim strTabDonneesTest As String() = {txtNomServeur.Text, _
            CStr(cboType.SelectedItem), _
            txtnumCodeBanque.Text, _
            txtAdresseConf.Text, _
            txtnumTranspac.Text, _
            txtDonneesCompl.Text, _
            txtIdentClient.Text, _
            txtnumPosIdentClient.Text, _
            txtnumLongIdentClient.Text, _
            txtMotDePasse.Text, _
            txtnumPosMotDePasse.Text, _
            txtnumLongMotDePasse.Text, _
            txtComplIdent.Text, _
            txtnumPosComplIdent.Text, _
            txtnumLongComplIdent.Text, _
            txtEbicsURL.Text, _
            cboEbicsPays.Text, _
            txtEbicsHostID.Text, _
            txtDataTable.Text}

        For n As Integer = 0 To strTabDonneesTest.Length - 1

            ' Groups are nested, so an earlier group takes precedence: if both the server name and
            ' the EBICS URL changed, the result is 2.
            If strTabDonneesInitialesForm(0) = strTabDonneesTest(0) _
                And strTabDonneesInitialesForm(1) = strTabDonneesTest(1) _
                And strTabDonneesInitialesForm(2) = strTabDonneesTest(2) _
                And strTabDonneesInitialesForm(3) = strTabDonneesTest(3) _
                And strTabDonneesInitialesForm(4) = strTabDonneesTest(4) _
                And strTabDonneesInitialesForm(5) = strTabDonneesTest(5) Then

                If strTabDonneesInitialesForm(6) = strTabDonneesTest(6) _
                And strTabDonneesInitialesForm(7) = strTabDonneesTest(7) _
                And strTabDonneesInitialesForm(8) = strTabDonneesTest(8) _
                And strTabDonneesInitialesForm(9) = strTabDonneesTest(9) _
                And strTabDonneesInitialesForm(10) = strTabDonneesTest(10) _
                And strTabDonneesInitialesForm(11) = strTabDonneesTest(11) _
                And strTabDonneesInitialesForm(12) = strTabDonneesTest(12) _
                And strTabDonneesInitialesForm(13) = strTabDonneesTest(13) _
                And strTabDonneesInitialesForm(14) = strTabDonneesTest(14) Then

                    If strTabDonneesInitialesForm(15) = strTabDonneesTest(15) _
                    And strTabDonneesInitialesForm(16) = strTabDonneesTest(16) _
                    And strTabDonneesInitialesForm(17) = strTabDonneesTest(17) Then

                        If strTabDonneesInitialesForm(18) = strTabDonneesTest(18) Then
                        Else
                            'Le champ a été modifié --> on demande la sauvegarde
                            TestModificationChampsServeur = 4
                            Exit For
                        End If

                    Else
                        'Un des champs a été modifié --> on demande la sauvegarde
                        TestModificationChampsServeur = 3
                        Exit For
                    End If

                Else
                    'Un des champs a été modifié --> on demande la sauvegarde
                    TestModificationChampsServeur = 1
                    Exit For
                End If

            Else
                'Un des champs a été modifié --> on demande la sauvegarde
                TestModificationChampsServeur = 2
                Exit For
            End If
        Next

        Return TestModificationChampsServeur

    End Function

    ''' <summary>
    ''' Resets the form for a new server, covering every server type's fields as well as the EBICS
    ''' profile table.
    ''' </summary>
    Private Sub ViderChampsServeur()
        txtNomServeur.Text = ""
        cboType.SelectedItem = -1
        ' The bank code text is left in place but recorded as the initial code, so
        ' MajDonneesConfirmation will not repeat a lookup for it unless it changes.
        strCodeBanqueInitial = txtnumCodeBanque.Text
        txtAdresseConf.Text = ""
        txtLoginConf.Text = ""
        txtMdpConf.Text = ""
        txtnumTranspac.Text = ""
        txtDonneesCompl.Text = ""
        txtIdentClient.Text = ""
        txtMotDePasse.Text = ""
        txtComplIdent.Text = ""
        txtnumPosIdentClient.Text = ""
        txtnumPosMotDePasse.Text = ""
        txtnumPosComplIdent.Text = ""
        txtnumLongIdentClient.Text = ""
        txtnumLongMotDePasse.Text = ""
        txtnumLongComplIdent.Text = ""

        txtEbicsURL.Text = ""
        txtEbicsHostID.Text = ""
        cboEbicsVersionServeur.Text = ""
        ' Country defaults to FR, one of the two values the EBICS validation accepts.
        cboEbicsPays.Text = "FR"
        txtEbicsHEV.Text = ""
        txtEbicsHPB.Text = ""

        ' Confirmation login controls start unchecked and disabled until a lookup finds a bank
        ' with redirection.
        chkMdpConf.Checked = False
        lblLogin.Enabled = False
        txtLoginConf.Enabled = False
        txtMdpConf.Enabled = False

        ' Emptying the profile table here keeps the previous server's EBICS profiles out of the
        ' new entry.
        DataTableServEbicsProfil.BeginLoadData()
        DataTableServEbicsProfil.Clear()
        DataTableServEbicsProfil.EndLoadData()

        cboChoixConnexionSWIFTNet.SelectedItem = ""
        txtSWIFTNetHote.Text = ""
        txtSWIFTNetPort.Text = ""
        txtSWIFTNetIdentifiant.Text = ""
        txtSWIFTNetMotDePasse.Text = ""
        txtSWIFTNetRequester.Text = ""
        txtSWIFTNetResponder.Text = ""
        txtSWIFTNetService.Text = ""
        txtSWIFTNetBIC.Text = ""

        cboFTPType.SelectedItem = ""
        txtFTPHote.Text = ""
        txtFTPIdentifiant.Text = ""
        txtFTPMotDePasse.Text = ""
        txtFTPPort.Text = ""

    End Sub

    ''' <summary>
    ''' Refreshes the confirmation fields from LISTE_SERVEUR_CONFIRMATION when the bank code has
    ''' changed. With blnMajAdresse False the address is kept, but login, password and redirection
    ''' state are still reset.
    ''' </summary>
    Private Sub MajDonneesConfirmation(Optional blnMajAdresse As Boolean = True)

        'fonction permettant de mettre à jour les champs liés à la confirmation
        'l'UVB est-elle contenue dans la table ?

        Dim _strSQL As String
        Dim blnRedirection As Boolean = False

        ' The lookup runs only for a code that differs from strCodeBanqueInitial and is exactly 5
        ' characters long; for example "1234" changes nothing and leaves strCodeBanqueInitial as
        ' it was.
        If txtnumCodeBanque.Text <> strCodeBanqueInitial OrElse txtnumCodeBanque.Text = "" Then

            If txtnumCodeBanque.Text.Length = 5 Then

                'récupération de l'adresse de confirmation
                _strSQL = "SELECT * FROM LISTE_SERVEUR_CONFIRMATION WHERE CODE_BANQUE = '" & txtnumCodeBanque.Text.Replace("'", "''") & "';"

                Dim _dtServConf As New DataTable

                ' The bank code is quoted with its apostrophes doubled, and the query runs against
                ' the BPEURO database.
                _dtServConf = BaseDeDonnees.RecupererDonneesBase(_strSQL, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

                ' A Nothing result changes no address, but the code is still recorded and the
                ' login fields are reset below.
                If _dtServConf Is Nothing Then
                ElseIf _dtServConf.Rows.Count = 0 Then
                    'faire en sorte que l'adresse de confirmation et la redirection soient vides
                    If blnMajAdresse = True Then
                        txtAdresseConf.ResetText()
                        txtLoginConf.ResetText()
                        txtMdpConf.ResetText()
                    End If
                Else
                    'faire en sorte d'avoir l'adresse de confirmation dans la fenêtre
                    If blnMajAdresse = True Then
                        ' Only the first matching row is used; a null address clears the field
                        ' instead of showing stale text.
                        If _dtServConf.Rows(0).Item("ADRESSE_CONFIRMATION") IsNot System.DBNull.Value Then
                            txtAdresseConf.Text = CStr(_dtServConf.Rows(0).Item("ADRESSE_CONFIRMATION"))
                        Else
                            txtAdresseConf.ResetText()
                        End If
                    End If

                    'faire en sorte d'avoir la redirection activée si la redirection est vraie
                    If CInt(_dtServConf.Rows(0).Item("REDIRECTION")) = 1 Then blnRedirection = True

                End If

                ' Recording the code here makes the next call with the same code skip the lookup.
                strCodeBanqueInitial = txtnumCodeBanque.Text

                'remise à 0 du login et du mot de passe
                txtLoginConf.ResetText()
                txtMdpConf.ResetText()
                chkMdpConf.Checked = False

                ' Redirection from the lookup enables the login label, checkbox and login box;
                ' without it they stay disabled, and the login and password were already cleared
                ' just above.
                If blnRedirection Then
                    lblLogin.Enabled = True
                    chkMdpConf.Enabled = True
                    txtLoginConf.Enabled = True
                Else
                    lblLogin.Enabled = False
                    chkMdpConf.Enabled = False
                    txtLoginConf.Enabled = False
                End If

            End If
        End If

    End Sub

End Class
