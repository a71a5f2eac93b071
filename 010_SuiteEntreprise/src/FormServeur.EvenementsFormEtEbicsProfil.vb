' Backs the server editing form. On load it builds the type list from the license flags, binds the
' EBICS profile grid and, for an existing server (intIdServeur other than -1), fills the fields.
' On closing it validates and saves, or asks before discarding changes. The grid helpers share one
' path: a DataRow is turned into a grid row handle, then SelectionnerLigneOuCellule focuses that
' row and cell and opens the editor. New profiles are entered in a child dialog that hands its row
' back through the shared gRow.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Partial Public Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"

#End Region

#Region "Contrôles"
#End Region

#Region "Fonctions Ebics Profils"
    ''' <summary>
    ''' Normalizes the row's text columns in place, then checks NOM_PROFIL_SE, PARTNERID and USERID
    ''' in that order. The first empty one wins: its cell is focused and its code is returned. A row
    ''' with both name and partner empty therefore returns 5365, with the cursor on NOM_PROFIL_SE.
    ''' </summary>
    Private Function testSaisieServEbicsProfil(Ligne As DataRow) As Integer
        Dim i As Integer
        i = 0

        ' Bug 12694
        ' Trim des champs
        ' Si vide => "null"
        Ligne("ID_PROFIL") = Trim(TransformeCStr(Ligne("ID_PROFIL"), False, True))
        Ligne("ID_SERVEUR") = Trim(TransformeCStr(Ligne("ID_SERVEUR"), False, True))
        Ligne("PARTNERID") = Trim(TransformeCStr(Ligne("PARTNERID"), False, True))
        Ligne("USERID") = Trim(TransformeCStr(Ligne("USERID"), False, True))
        Ligne("NOM_PROFIL_SE") = Trim(TransformeCStr(Ligne("NOM_PROFIL_SE"), False, True))
        Ligne("STATUS") = Trim(TransformeCStr(Ligne("STATUS"), False, True))
        Ligne("CERT_AUTH_CONFIG") = Trim(TransformeCStr(Ligne("CERT_AUTH_CONFIG"), False, True))
        Ligne("CERT_ENCR_CONFIG") = Trim(TransformeCStr(Ligne("CERT_ENCR_CONFIG"), False, True))
        Ligne("CERT_SIGN_CONFIG") = Trim(TransformeCStr(Ligne("CERT_SIGN_CONFIG"), False, True))

        ' Test du nom profil SE
        If Ligne("NOM_PROFIL_SE").ToString = "" Then
            Dim intRowHandleGVPP As Integer
            ' The row's index in the DataTable is turned into a view row handle, so focus lands on
            ' the right row even when the grid is sorted or filtered.
            intRowHandleGVPP = GridViewServEbicsProfil.GetRowHandle(DataTableServEbicsProfil.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCellule(intRowHandleGVPP, "NOM_PROFIL_SE")
            Return 5365
        End If

        ' Test du partnerid
        If Ligne("PARTNERID").ToString = "" Then
            Dim intRowHandleGVPP As Integer
            intRowHandleGVPP = GridViewServEbicsProfil.GetRowHandle(DataTableServEbicsProfil.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCellule(intRowHandleGVPP, "PARTNERID")
            Return 5360
        End If
        ' Test du userid
        If Ligne("USERID").ToString = "" Then
            Dim intRowHandleGVPP As Integer
            intRowHandleGVPP = GridViewServEbicsProfil.GetRowHandle(DataTableServEbicsProfil.Rows.IndexOf(Ligne))
            SelectionnerLigneOuCellule(intRowHandleGVPP, "USERID")
            Return 5361
        End If

        ' Test du cert_auth_config
        If Ligne("CERT_AUTH_CONFIG").ToString = "" Then
        End If

        ' Test du cert_encr_config
        If Ligne("CERT_ENCR_CONFIG").ToString = "" Then
        End If

        ' Test du cert_sign_config
        If Ligne("CERT_SIGN_CONFIG").ToString = "" Then
        End If

        ' A result of 0 means the name, partner and user checks all passed.
        Return 0
    End Function
#End Region

#Region "Autres Fonctions"
    ''' <summary>
    ''' An empty column name keeps the current focused column. ShowEditor then opens the in-place
    ''' editor on whatever cell has focus.
    ''' </summary>
    Private Sub FocuserLaGrille(Optional ByVal strNomColonne As String = "")
        GridViewServEbicsProfil.Focus()

        If strNomColonne <> "" Then GridViewServEbicsProfil.FocusedColumn = GridViewServEbicsProfil.Columns(strNomColonne)

        GridViewServEbicsProfil.ShowEditor()
    End Sub

    ''' <summary>
    ''' Adds a blank profile row straight into the bound table and puts the cursor on its name cell.
    ''' The text columns start as empty strings, so later reads and the checks in
    ''' testSaisieServEbicsProfil get "" for them.
    ''' </summary>
    Private Sub AjouterLigneEbicsProfil()

        Dim dRow As DataRow
        Dim intRowHandleGVPP As Integer

        ' Ajout d'une ligne
        dRow = DataTableServEbicsProfil.NewRow()
        ' Ajout des valeurs par défaut

        dRow("PARTNERID") = ""
        dRow("USERID") = ""
        dRow("NOM_PROFIL_SE") = ""
        dRow("STATUS") = ""
        dRow("CERT_AUTH_CONFIG") = ""
        dRow("CERT_ENCR_CONFIG") = ""
        dRow("CERT_SIGN_CONFIG") = ""
        dRow("PRINTER") = Nothing

        ' After the add, the row's index is read through the view's DataSource, which is expected
        ' to be a DataView over this same table, and is then turned into a row handle.
        DataTableServEbicsProfil.Rows.Add(dRow)

        ' Retrouver l'index de la ligne ajoutée
        intRowHandleGVPP = GridViewServEbicsProfil.GetRowHandle(TryCast(GridViewServEbicsProfil.DataSource, _
                                                     DataView).Table.Rows.IndexOf(dRow))

        ' Selectionner la ligne et passer en mode édition
        SelectionnerLigneOuCellule(intRowHandleGVPP, "NOM_PROFIL_SE")

    End Sub


    ''' <summary>
    ''' Does nothing unless the grid has at least one selected row. Otherwise it enables deletion,
    ''' moves focus to the given handle, selects the named cell when one is given, and hands off to
    ''' FocuserLaGrille to open the editor.
    ''' </summary>
    Private Sub SelectionnerLigneOuCellule(ByVal intRowHandleGVPP As Integer, _
                                           Optional ByVal strNomColumnPP As String = "")

        ' Test du nombre de ligne dans la grille->requete
        If GridViewServEbicsProfil.SelectedRowsCount <> 0 Then

            btnSupprimerProfil.Enabled = True

            ' Focus sur la ligne concernée
            GridViewServEbicsProfil.FocusedRowHandle = intRowHandleGVPP
            ' Sélectionner la cellule
            If strNomColumnPP <> "" Then GridViewServEbicsProfil.SelectCell(intRowHandleGVPP, GridViewServEbicsProfil.Columns(strNomColumnPP))

            ' Focuser la grille
            FocuserLaGrille(strNomColumnPP)

        End If
        Exit Sub
    End Sub

#End Region

    'Interaction clavier 
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Enter is replayed as Tab, so pressing Enter moves to the next control in tab order. A
        ' form-level KeyDown only sees keys typed in child controls when KeyPreview is on.
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Enter Then System.Windows.Forms.SendKeys.Send("{TAB}")

    End Sub

#Region "AFFICHAGE"

    ''' <summary>
    ''' Picks the "#Creer" help anchor for a new server (id -1) and "#Modifier" otherwise, then lets
    ''' the main form show the help.
    ''' </summary>
    Private Sub FormServeur_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If intIdServeur = -1 Then
            AideMajParametres(ListeModule.ModuleTransmission.TRANS_SERVEUR, "#Creer", "")
        Else
            AideMajParametres(ListeModule.ModuleTransmission.TRANS_SERVEUR, "#Modifier", "")
        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' Maps the Text of the selected tab page to a height. For example, "XTPFTP" gives 140. Any
    ''' text not listed leaves 0.
    ''' </summary>
    Private Sub RedimensionnerForm()
        Dim intTaillePasseronsSystem As Integer
        intTaillePasseronsSystem = 0

        Select Case XTCServeur.SelectedTabPage.Text

            Case "XTPAucun"
                intTaillePasseronsSystem = 0
            Case "XTPEBICS"
                intTaillePasseronsSystem = 268
            Case "XTPEtebac3"
                intTaillePasseronsSystem = 200
            Case "XTPFTP"
                intTaillePasseronsSystem = 140
            Case "XTPSWIFTNet"
                intTaillePasseronsSystem = 268
        End Select

    End Sub

    ''' <summary>
    ''' The order matters. Combos are filled before RemplirChampsServeur so loaded values can match
    ''' their items. The initial-data snapshot is taken only after loading, and blnAfficherMessage
    ''' is raised only after that.
    ''' </summary>
    Private Sub FormServeur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        RedimensionnerForm()

        ' SWIFTNET
        cboChoixConnexionSWIFTNet.Properties.Items.AddRange(New Object() {"", _ServiceBureauSFTP, _ServiceBureauFTPSImpliciteTLS, _ServiceBureauFTPSExpliciteTLS, _ServiceBureauFTP})
        ' FTP 
        cboFTPType.Properties.Items.AddRange(New Object() {"", _strFTP_FTP, _strFTP_FTPS_TLSImplicite, _strFTP_FTPS_TLSExplicite, _strFTP_SFTP})

        Dim GestIni As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        'Si le serveur SWIFTNET est présent
        If AccesModule.NumeroSerie.SWIFTNet = True Then
            If AccesModule.NumeroSerie.EBICS Then
                cboType.Properties.Items.AddRange(New Object() {"ETEBAC3", "EBICS", _strFTP, _strSWIFTNet})
            Else
                cboType.Properties.Items.AddRange(New Object() {"ETEBAC3", _strFTP, _strSWIFTNet})
            End If
        Else
            If AccesModule.NumeroSerie.EBICS = True Then
                cboType.Properties.Items.AddRange(New Object() {"ETEBAC3", "EBICS"})
            Else
                cboType.Properties.Items.AddRange(New Object() {"ETEBAC3"})
            End If
        End If

        cboEbicsPays.Text = "FR"

        'Lier la datatable des données ebics à la grille
        GridControlServEbicsProfil.datasource = DataTableServEbicsProfil


        ' An existing server has its type locked and loses the save-and-new button, so only the
        ' new-server path can chain entries.
        If intIdServeur <> -1 Then
            'Chargement de l'enregistrement
            RemplirChampsServeur()
            txtNomServeur.ReadOnlyTexte = False
            btnEnrEtNouveau.Visible = False
            txtnumTranspac.Focus()
            'on bloque le type serveur
            cboType.Enabled = False
        Else
            cboType.Enabled = True
            If AccesModule.NumeroSerie.EBICS Then
                ' A new server on an EBICS license starts with EBICS as its type.
                cboType.EditValue = "EBICS"
            End If
        End If

        ' Records the field values as they stand after loading. EnregistrerSiToutEstOk repeats
        ' this after clearing the form for a save-and-new.
        MAJstrTabDonneesInitialesForm()

        ' Raised after loading, so CheckedChanged events caused by filling the fields can skip the
        ' password notice in chkMdpConf_CheckedChanged.
        blnAfficherMessage = True

        SimpleButtonVersionServeur.Name = "SimpleButtonVersionServeur"
        SimpleButtonVersionServeur.Text = Traduire("Tester la compatibilité du serveur")
        SimpleButtonVersionServeur.Image = Nothing

        If AccesModule.NumeroSerie.EBICS Then

        ElseIf intIdServeur = -1 Then

            ' Without the EBICS option, a new server starts with ETEBAC3 as its type.
            cboType.SelectedItem = "ETEBAC3"

        End If

        ' Only existing servers load the correspondence table and transport options here. For a
        ' new server, the correspondence table is loaded when the user leaves the bank code field.
        If intIdServeur <> -1 Then
            ChargerTableCorrespondance(txtnumCodeBanque.Text)
            ChargerOptionsTransport()
        End If

        GeneralAfficherForm(Me)

    End Sub

#End Region

#Region "ENREGISTREMENT"

    ''' <summary>
    ''' Validates, then saves. When e is given, a failure sets e.Cancel and the function falls
    ''' through, returning False. Without e it returns False at once. After a successful save with
    ''' blnNouveau set, the form is cleared for the next entry, and the close is cancelled or False
    ''' is returned. So a caller passing Nothing, as btnAjouterProfil_Click does, gets False in that
    ''' case.
    ''' </summary>
    Private Function EnregistrerSiToutEstOk(Optional ByVal e As System.ComponentModel.CancelEventArgs = Nothing) _
    As Boolean
        Dim lngNumidentifiant As Integer
        Dim blnReturn As Boolean

        lngNumidentifiant = TestValidationChamps()

        ' A result of -1 returns False at once. No message is shown and e.Cancel is left as it is.
        If lngNumidentifiant = -1 Then Exit Function

        If lngNumidentifiant > 0 Then
            AlerteAfficherMessage(lngNumidentifiant, "", "", "")

            Refresh()

            If Not e Is Nothing Then
                e.Cancel = True
            Else
                Return False
            End If

        Else
            'Enregistrement effectif
            blnReturn = Enregistrer()

            If blnReturn = False Then
                If Not e Is Nothing Then
                    e.Cancel = True
                Else
                    Return False
                End If

            Else
                ' Unless blnOperation is set, the saved server becomes the selected element before
                ' the search panel is refreshed.
                If Not blnOperation Then
                    gintIdElementSelectionne = intIdServeur
                End If


                RechercheMAJPanelRecherche(False, Nothing, False, True)


                ' Save-and-new keeps the form open: the fields are cleared, a new baseline is
                ' taken, and intIdServeur goes back to -1 so the next save creates a new server.
                If blnNouveau Then
                    ViderChampsServeur()
                    MAJstrTabDonneesInitialesForm()
                    intIdServeur = -1
                    txtNomServeur.Focus()
                    If Not e Is Nothing Then
                        e.Cancel = True
                    Else
                        Return False
                    End If
                End If

            End If
            Return True

        End If

    End Function


    ''' <summary>
    ''' OK runs the EBICS profile check and then the save. Cancel asks whether to save only when
    ''' fields have changed. Either path can set e.Cancel to keep the form open.
    ''' </summary>
    Private Sub FormServeur_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' bug 9701
        Dim activeCtrl As System.Windows.Forms.Control
        activeCtrl = ActiveControl

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            ' bug 12837
            ' Pas de profils TS et Type = EBICS
            If Not IsProfilT_Actif() Then
                ' Si réception(s) ou le TS est coché verifié
                If (CheckEditReception.Checked Or CheckEditTS.Checked) AndAlso TransformeCStr(cboType.SelectedItem, False, True) = "EBICS" Then
                    'alerte 53881
                    CheckEditTS.Focus()
                    AlerteAfficherMessage(53881, "", "", "")
                    Refresh()
                    If Not e Is Nothing Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If

            ' e is passed on, so a failed validation or save also cancels the close.
            EnregistrerSiToutEstOk(e)

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Dim lngAlerte As Integer
            Dim ReponsevbYesNo As MsgBoxResult

            lngAlerte = 0

            'controle si modification de la fenêtre
            lngAlerte = TestModificationChampsServeur()

            ' Yes tries to save, and a failed save keeps the form open. No closes without saving.
            ' Any other answer cancels the close.
            If lngAlerte > 0 Then
                ReponsevbYesNo = AlerteAfficherMessage(7200, "", "", "")
                Refresh()

                Select Case ReponsevbYesNo
                    Case MsgBoxResult.Yes
                        EnregistrerSiToutEstOk(e)
                    Case MsgBoxResult.No

                    Case Else
                        e.Cancel = True
                End Select

            End If


        End If
        ' Cleared after every close attempt, so a save-and-new request applies to one close only.
        blnNouveau = False

    End Sub


    ''' <summary>
    ''' Only sets the flag. EnregistrerSiToutEstOk reads it during the next save and then clears the
    ''' form instead of letting it close.
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        blnNouveau = True
    End Sub

#End Region

#Region "CHAMPS SPECIFIQUES"

    Private Sub DonneesCompl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDonneesCompl.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        ' Code 39 is the apostrophe, so that character cannot be typed into this field.
        If KeyAscii = 39 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' For FTP and SWIFTNet servers nothing happens. Otherwise the confirmation data is updated,
    ''' and the EBICS server reference is looked up by bank code to prefill the connection fields.
    ''' </summary>
    Private Sub txtnumCodeBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumCodeBanque.Leave
        If Not cboType.SelectedItem Is Nothing Then

            ' With no type selected, the lookup still runs.
            Select Case cboType.SelectedItem.ToString

                Case _strFTP, _strSWIFTNet
                    Return
            End Select
        End If

        MajDonneesConfirmation(True)

        Dim strQuery As String
        Dim dtServeur As DataTable

        ' Single quotes in the bank code are doubled, so the value stays one SQL string literal.
        strQuery _
            = " SELECT Nom_Ebics_Serveur, " & _
              " CodeBanque, " & _
              " UrlEbics, " & _
              " HostId, " & _
              " UrlDeValidation, " & _
              " FileFormatPosition, " & _
              " FileFormatLongueur " & _
              " FROM Ebics_Serveur " & _
              " WHERE CodeBanque = '" & Replace(txtnumCodeBanque.Text, "'", "''") & "' ; "

        dtServeur = Nothing
        dtServeur = RecupererDonneesBase(strQuery, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' With no result or no rows, nothing is prefilled. When several rows match, only the first
        ' is used.
        If dtServeur IsNot Nothing AndAlso dtServeur.Rows.Count <> 0 Then

            ' Each field is filled only when empty, so values the user already typed are kept.
            If txtAdresseConf.Text = "" Then
                txtAdresseConf.Text = TransformeCStr(dtServeur.Rows(0)("UrlDeValidation"), False, True)
            End If


            If txtEbicsURL.Text = "" Then
                txtEbicsURL.Text = TransformeCStr(dtServeur.Rows(0)("UrlEbics"), False, True)
            End If

            If txtEbicsHostID.Text = "" Then
                txtEbicsHostID.Text = TransformeCStr(dtServeur.Rows(0)("HostId"), False, True)
            End If


        End If

        ' New servers load the correspondence table here, because FormServeur_Load does this only
        ' for existing servers.
        If intIdServeur = -1 Then ChargerTableCorrespondance(txtnumCodeBanque.Text)
    End Sub

    ''' <summary>
    ''' Checking enables the password field and, once loading is over, shows notice 5223. Unchecking
    ''' empties and disables it. The caption gains an asterisk while checked.
    ''' </summary>
    Private Sub chkMdpConf_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMdpConf.CheckedChanged
        If chkMdpConf.Checked Then


            txtMdpConf.Enabled = True
            If blnAfficherMessage Then
                'Votre mot de passe, si saisi, ne sera pas affiché à la prochaine réouverture.
                AlerteAfficherMessage(5223, "", "", "")
            End If
        Else
            txtMdpConf.ResetText()
            txtMdpConf.Enabled = False

        End If

        If chkMdpConf.Checked Then
            chkMdpConf.Text = "Mot de passe *"
        Else
            chkMdpConf.Text = "Mot de passe"
        End If
    End Sub

    Private Sub txtLoginConf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtLoginConf.TextChanged
        ' A non-empty login puts an asterisk on both the login and confirmation address labels.
        If txtLoginConf.Text <> "" Then
            lblLogin.Text = "Login *"
            lblAdresse.Text = "Adresse de confirmation *"
        Else
            lblLogin.Text = "Login"
            lblAdresse.Text = "Adresse de confirmation"
        End If

    End Sub

    Private Sub txtMotDePasse_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtMotDePasse.TextChanged
        ' A non-empty password puts an asterisk on both the client identifier and password labels.
        If txtMotDePasse.Text <> "" Then
            lblIdentClient.Text = "Identifiant client *"
            lblMotDePasse.Text = "Mot de passe *"
        Else
            lblIdentClient.Text = "Identifiant client"
            lblMotDePasse.Text = "Mot de passe"
        End If
    End Sub

#End Region

#Region "EBICS PROFILS"

    ''' <summary>
    ''' The server is saved first. If that fails or returns False, no dialog opens. The dialog gets
    ''' a cleared gRow and this grid's table in gDataTable. When its Tag comes back "OK", the row it
    ''' left in gRow is copied into the grid and its name is added to the profile combo.
    ''' </summary>
    Private Sub btnAjouterProfil_Click(sender As Object, e As EventArgs) Handles btnAjouterProfil.Click
        Dim FormP As FormServeurEbicsProfil

        If Not EnregistrerSiToutEstOk(Nothing) Then Exit Sub

        ' On met  null
        gRow = Nothing
        ' On met la dataTable que l'on utilise dans gDataTable -> on est sur quel onglet?
        gDataTable = DataTableServEbicsProfil

        ' Afficher le formulaire de profils
        FormP = New FormServeurEbicsProfil(intIdServeur, "nouveau", txtEbicsURL.Text, txtEbicsHostID.Text, txtNomServeur.Text, Name)
        FormP.ShowDialog()

        ' Ajouter la ligne retournée dans une nouvelle ligne de GridViewServEbicsProfil
        If FormP.Tag.ToString <> "" AndAlso FormP.Tag.ToString = "OK" Then
            'Le paramétrage est sauvé, on récupère la ligne pour l'ajouter dans la grille.
            Dim NewRow As DataRow
            NewRow = DataTableServEbicsProfil.NewRow

            NewRow("ID_PROFIL") = TransformeCStr(gRow("ID_PROFIL"), False, True)
            NewRow("NOM_PROFIL_SE") = TransformeCStr(gRow("NOM_PROFIL_SE"), False, True)
            NewRow("ID_SERVEUR") = TransformeCStr(gRow("ID_SERVEUR"), False, True)
            NewRow("NOM_PROFIL_SE") = TransformeCStr(gRow("NOM_PROFIL_SE"), False, True)
            NewRow("NOM_PROFIL_EBICS") = TransformeCStr(gRow("NOM_PROFIL_EBICS"), False, True)
            NewRow("PARTNERID") = TransformeCStr(gRow("PARTNERID"), False, True)
            NewRow("USERID") = TransformeCStr(gRow("USERID"), False, True)
            NewRow("CERT_AUTH_CONFIG") = TransformeCStr(gRow("CERT_AUTH_CONFIG"), False, True)
            NewRow("CERT_ENCR_CONFIG") = TransformeCStr(gRow("CERT_ENCR_CONFIG"), False, True)
            NewRow("CERT_SIGN_CONFIG") = TransformeCStr(gRow("CERT_SIGN_CONFIG"), False, True)
            NewRow("MOT_DE_PASSE") = TransformeCStr(gRow("MOT_DE_PASSE"), False, True)
            NewRow("AUTHENTIFICATIONVERSION") = TransformeCStr(gRow("AUTHENTIFICATIONVERSION"), False, True)
            NewRow("ENCRYPTIONVERSION") = TransformeCStr(gRow("ENCRYPTIONVERSION"), False, True)
            NewRow("SIGNATUREVERSION") = TransformeCStr(gRow("SIGNATUREVERSION"), False, True)
            NewRow("INI") = TransformeCStr(gRow("INI"), False, True)
            NewRow("HIA") = TransformeCStr(gRow("HIA"), False, True)
            NewRow("STATUS") = TransformeCStr(gRow("STATUS"), False, True)
            ' PRINTER receives whatever image PictureEdit1 currently holds.
            NewRow("PRINTER") = PictureEdit1.Image
            DataTableServEbicsProfil.Rows.Add(NewRow)

            ' Both the value and the caption are NOM_PROFIL_SE. The two shared profile names get
            ' image index 1, and every other profile gets 0.
            If NewRow("NOM_PROFIL_SE").ToString = "_DEFAULT_" Or NewRow("NOM_PROFIL_SE").ToString = "Transport (Tous utilisateurs)" Then
                'Utiliser Nom_Profil_SE. Nom_Profil_Ebics uniquement pour l'affichage
                RepositoryItemImageComboBoxProfil.Items.AddRange _
                    (New DevExpress.XtraEditors.Controls.ImageComboBoxItem() { _
                                                New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(NewRow("NOM_PROFIL_SE")), _
                                                                                                      NewRow("NOM_PROFIL_SE"), 1) _
                                                                                                      })
            Else
                'Utiliser Nom_Profil_SE. Nom_Profil_Ebics uniquement pour l'affichage
                RepositoryItemImageComboBoxProfil.Items.AddRange _
             (New DevExpress.XtraEditors.Controls.ImageComboBoxItem() { _
                                                 New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CStr(NewRow("NOM_PROFIL_SE")), _
                                                                                                       NewRow("NOM_PROFIL_SE"), 0) _
                                                                                                       })
            End If
            ' Marks txtDataTable with a text saying a row was added.
            txtDataTable.Text = "AJOUT D'UNE LIGNE"

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its Tag and gRow have been read.
        FormP.Dispose()
    End Sub

    Private Sub GridControlServEbicsProfil_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles GridControlServEbicsProfil.DoubleClick
        ' Reuses the modify handler with Nothing as sender and args, so btnModifierProfil_Click
        ' must not depend on either.
        btnModifierProfil_Click(Nothing, Nothing)
    End Sub


#End Region

End Class
