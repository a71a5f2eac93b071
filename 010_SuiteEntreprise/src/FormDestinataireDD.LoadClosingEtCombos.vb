' Runs the SEPA direct debit recipient form: Load fills the combos and grids, Closing validates
' and saves, and the combo handlers switch between recipients and accounts. Load fills everything
' with blnActiverEventCboSelectChanged off, then turns it back on, so programmatic selections do
' not run the SelectedIndexChanged handlers. blnActiverEventCboLeave is turned on by typing in a
' combo and turned off by a selection or Ctrl+C, so the Leave handlers only act after free typing.
' An intIdDEST of -1 marks a new recipient throughout. On Cancel, Closing compares the fields with
' the donnees or donneesBase arrays and can jump back into the save path.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Crypto
Imports TurboDLL.General
Imports TurboDLL.Outils
Imports TurboDLL.GestionLogs
Imports TurboDLL.GestionFichierXML

Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports System.Data.ODBC
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Math

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data

Imports ComponentFactory.Krypton.Toolkit


Imports SuiteEntreprise.Formulaires
Imports SuiteEntreprise.Enumerations
Imports SuiteEntreprise.Virements
Imports SuiteEntreprise.GestionFacture


Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes"

    ''' <summary>
    ''' Returns 0 when there is nothing to check: the feature is off, the group box is hidden, or no
    ''' real final recipient is chosen. Returns 1 when a stored final recipient differs from the
    ''' form. When strUltimateRs is empty, it returns 2 or 3 depending on SiDoublonUltimateDebtor.
    ''' </summary>
    Private Function TestEnregistrerUltimateDebtor() As Integer

        Dim intN As Integer
        Dim strIban As String

        If (General.gintUltimate = 1 And gbxUltimateDebtor.Visible = True) Then
            ' In a VB string comparison, Nothing and "" compare equal, so this test and the next
            ' both catch an empty combo. Exit Function then returns the Integer default, 0.
            If cbosCodeUltimateDebtorDEST.Text = Nothing Then
                Exit Function
            End If

            If cbosCodeUltimateDebtorDEST.Text = "" Then
                Exit Function
            End If

            If cbosCodeUltimateDebtorDEST.Text = "- Sélectionnez un destinataire final -" Then
                Exit Function
            End If

            strIban = RecupererIban().Trim

            If strUltimateRs <> "" Then

                ' The indexes follow the same layout as the donnees array, with the final
                ' recipient fields in slots 12 to 16. Slots 0 to 11 are filled here, but the loop
                ' below does not read them.
                Dim DonneesUltimateDebtor(16) As String
                DonneesUltimateDebtor(0) = cbosCodeDEST.Text
                DonneesUltimateDebtor(1) = txtRaisonSociale.Text
                DonneesUltimateDebtor(2) = txtAdresse1.Text
                DonneesUltimateDebtor(3) = txtAdresse2.Text
                DonneesUltimateDebtor(4) = CStr(cboCodePays.SelectedValue)
                DonneesUltimateDebtor(5) = txtIdentification.Text
                DonneesUltimateDebtor(6) = txtMail.Text
                DonneesUltimateDebtor(7) = cbosCompte.Text
                DonneesUltimateDebtor(8) = strIban
                DonneesUltimateDebtor(9) = txtNomBanque.Text
                DonneesUltimateDebtor(10) = CStr(cboCodePaysBanque.SelectedValue)

                DonneesUltimateDebtor(11) = txtCodeBic.Text

                DonneesUltimateDebtor(12) = cbosCodeUltimateDebtorDEST.Text
                DonneesUltimateDebtor(13) = txtUltimateDebtorAdresse1.Text
                DonneesUltimateDebtor(14) = txtUltimateDebtorAdresse2.Text
                DonneesUltimateDebtor(15) = CStr(cboUltimateDebtorCodePays.SelectedValue)
                DonneesUltimateDebtor(16) = txtUltimateDebtorIdentification.Text

                intN = 0

                ' Only the final recipient slots are compared. For example, a change to
                ' txtUltimateDebtorAdresse2 alone makes slot 14 differ, and the function returns
                ' 1.
                For intN = 12 To 16
                    If donnees(intN) <> DonneesUltimateDebtor(intN) Then
                        Return 1
                    End If
                Next
            Else
                ' SiDoublonUltimateDebtor returns True when no matching row exists. So 2 means the
                ' name is free for this recipient, and 3 means a row was found or the query
                ' returned Nothing.
                If SiDoublonUltimateDebtor(cbosCodeUltimateDebtorDEST.Text, intIdDEST) = True Then
                    Return 2
                Else
                    Return 3
                End If
            End If

            Return 0
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Returns True only when the query succeeds and finds no ULTIMATE_DEBTOR row with this name
    ''' for this recipient id. It shows message 5714 when a row exists. The intIdDEST parameter
    ''' hides the form field of the same name.
    ''' </summary>
    Public Function SiDoublonUltimateDebtor(ByVal StrULTDBTRS As String, ByVal intIdDEST As Integer) As Boolean
        Dim strRequete As String
        Dim objTable As DataTable

        ' Single quotes in the name are doubled so the literal stays closed: L'Atelier becomes
        ' 'L''Atelier'. The id is an Integer and is concatenated directly.
        strRequete = " SELECT * FROM ULTIMATE_DEBTOR " & " WHERE ULTDBT_RS = '" & Replace(StrULTDBTRS, "'", "''") & "' AND ID_DEST = " & intIdDEST & " ; "
        objTable = New DataTable
        objTable = RecupererDonneesBase(strRequete, ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A Nothing result gives the same False as a duplicate, but without a message.
        If objTable Is Nothing Then Return False
        If objTable.Rows.Count <> 0 Then
            AlerteAfficherMessage(5714, "", "", "")
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Evènements"

    ''' <summary>
    ''' Needs the form to receive its child controls' keys. Enter moves focus to the next control
    ''' like Tab. Any other key typed while a combo has focus arms the combos' Leave handlers.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown

        ' Keys.Enter and Keys.Return have the same value, so the second test never adds a case.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Return Then
            ' Compares the name of the direct base type, so it only matches controls whose
            ' immediate parent class is named ComboBox.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If

    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles Me.KeyPress

        ' Character code 3 is what Ctrl+C produces. KeyDown has already armed the Leave handler
        ' for that keystroke, and this turns it off again, so copying a combo's text does not
        ' count as editing it.
        If Asc(e.KeyChar) = 3 Then
            'Si c'est un combo qui a le focus
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If

    End Sub

    Private Sub FormdestinataireDD_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles Me.HelpRequested
        ' -1 means a recipient being created, so help opens at the creation anchor. Otherwise it
        ' opens at the modification anchor, and the main form then shows the help.
        If intIdDEST = -1 Then
            AideMajParametres(ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES, "#Creer", "")

        Else
            AideMajParametres(ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES, "#Modifier", "")

        End If
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' The order matters: combos and grids are filled first, then selection events are suspended
    ''' while the record is loaded, SauvegarderDonnees runs, and only then are the handlers
    ''' re-armed.
    ''' </summary>
    Private Sub FormdestinataireDD_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        Dim objImageList As ImageList

        '*****************************************************************************************************************************************************
        'CHARGEMENT DES DOMICILIATIONS 
        loadDomiciliations()

        ' The group code column and the group reference editor share the same text mask. The
        ' reference editor's mask type is set to regular expression before its mask is assigned.
        RITE_GridViewGroupe_CFONB.Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)
        DirectCast(RICB_GridViewGroupe_Repere, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).Mask.MaskType = MaskType.RegEx
        DirectCast(RICB_GridViewGroupe_Repere, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).Mask.EditMask = General.setEditMask("CFONB+ESPACE", GROUPE_DETAIL)
        RITE_GridViewGroupe_Montant.Mask.EditMask = TurboDLL.General.setEditMaskMontant(GROUPE_DETAIL, 2)

        objImageList = New ImageList
        objImageList.TransparentColor = Color.Transparent

        ' The search icon is read from a file-based resource set named images in the application
        ' folder. It becomes index 0 of the list used by btnListeBanques.
        Dim imageResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        GeneralAjouterImage("toolbar_rechercher", imageResources, objImageList)
        imageResources.ReleaseAllResources()

        btnListeBanques.ImageList = objImageList
        btnListeBanques.ImageIndex = 0

        ' In modification mode the current id is passed when filling the recipient combo, and 0 is
        ' passed for a new one. The new-recipient button is only available when not modifying.
        If blnIsModif Then
            btnNouveauDEST.Enabled = False
            DebitDirect.SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, Me.blnActiverEventCboSelectChanged, False, False, "", intIdDEST)
        Else
            btnNouveauDEST.Enabled = True
            DebitDirect.SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, Me.blnActiverEventCboSelectChanged, False, False, "", 0)
        End If

        'Initialisation des ComboBox 
        '*********************************************************************************************************************************
        DebitDirect.SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, Me.blnActiverEventCboSelectChanged)

        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, Me.blnActiverEventCboSelectChanged, Nothing, Nothing)

        'Préremplissage du datagrid Mandat
        PreremplirDataGridMandat()

        Me.blnActiverEventCboSelectChanged = False

        If intIdDEST <> -1 Then
            Me.Text = Traduire("Modification d'un destinataire")
            cbosCodeDEST.SelectedValue = intIdDEST
            RemplirChampsDEST(CInt(cbosCodeDEST.SelectedValue))
            ' History stays enabled unless profile management is on and the current user's profile
            ' forbids history. Both settings are stored encrypted and are compared with "oui"
            ' after decryption.
            If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                If DeCrypter(ConfigXMLSe.PROFILSCollection(ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                    btnHistorique.Enabled = False
                Else
                    btnHistorique.Enabled = True
                End If
            Else
                btnHistorique.Enabled = True
            End If

        Else

            ' A new recipient starts with every combo unselected and an empty BIC. The group grid
            ' and the ICS combos are prefilled with -1 as the recipient id.
            Me.Text = Traduire("Nouveau destinataire")
            cbosCodeDEST.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            txtCodeBic.Reset()

            'Préremplissage du datagrid Groupe
            PreremplirDataGridGroupe()

            'Initialisation des comboboxeditICS
            'Préremplissage des comboboxeditICS
            RemplirComboBoxEditICSMandat(-1, Nothing)

        End If

        ' Called once the fields hold the loaded or empty record and before the handlers are
        ' re-armed. The same call follows every later clear or reload.
        SauvegarderDonnees(False, False, False)

        ' Leave starts disarmed, so leaving a combo does nothing until the user types in one.
        Me.blnActiverEventCboSelectChanged = True
        Me.blnActiverEventCboLeave = False

        ' France is the default country for a new recipient. It is set after selection events are
        ' turned back on, so these assignments do run the combos' handlers.
        If intIdDEST = -1 Then
            cboCodePays.SelectedValue = "FR"
            cboCodePaysBanque.SelectedValue = "FR"
        End If

        ' The tab headers, which give access to the final recipient page, only show when
        ' gintUltimate is 1.
        If General.gintUltimate = 1 Then
            xtcDestinataire.ShowTabHeader = DefaultBoolean.True
            Me.sub_Initialiser_UltimateDebtor()
        Else
            xtcDestinataire.ShowTabHeader = DefaultBoolean.False
        End If

        gbxMandats.Visible = True

    End Sub

    Private Sub btnHistorique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnHistorique.Click

        ' The parentheses turn the two texts into expressions. If the constructor took them ByRef,
        ' nothing could be written back to the text boxes.
        Using FormHistoriqueFicheClient As New FormHistoriqueFicheClient((txtRaisonSociale.Text), (cbosCodeDEST.Text))
            FormHistoriqueFicheClient.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' OK validates, then saves. For a new entry it then clears the form and keeps it open. Cancel
    ''' checks for unsaved changes and can jump back to the OK path. blnNouveau is reset on every
    ''' path that reaches the end.
    ''' </summary>
    Private Sub FormdestinataireDD_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) _
    Handles Me.Closing

        Dim intResultat As Integer
        Dim strIban As String
        Dim boolRejeter As Boolean

        Dim DonneesFormulaireBic(11) As String

        Dim row As DataRow
        Dim rowMandat As DataRow

        Dim intReponseUser As MsgBoxResult

        Dim i As Integer

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

' Target of the GoTo in the Cancel branch, so answering Yes there runs exactly the same validation
' and save as OK.
EnregistrerDestinataire:

            'Tets de la saisise destinataire
            intResultat = TestValidationChamps()
            ' A positive result is a message code. A negative one cancels without showing a
            ' message here. This failure and one on groups clear blnNouveau; a failure on mandates
            ' leaves it as it is.
            If intResultat > 0 Then
                AlerteAfficherMessage(intResultat, "", "", "")
                e.Cancel = True
                blnNouveau = False
                Exit Sub
            ElseIf intResultat < 0 Then
                e.Cancel = True
                Exit Sub
            End If

            'On vérifie si des groupes sont présents dans le datagrid
            'Si il y en a alors il faut controler leur saisie avant de valider le formulaire
            If GridViewGroupe.RowCount > 0 Then
                'Récupérartion du nombre de ligne dans le datagrid
                row = Nothing
                'Récupération du nombre de ligne de données
                If DataTableGroupe.Rows.Count > 0 Then
                    For Each row In DataTableGroupe.Rows
                        'Vérifie que les champs du tableau sont valides
                        intResultat = TestSaisieGroupes(row)
                        ' Any non-zero code converts to True and is used as the message number.
                        ' The first invalid group stops the loop and keeps the form open.
                        If intResultat Then
                            'Affiche le message d'erreur appropirié  
                            AlerteAfficherMessage(intResultat, "", "", "")
                            e.Cancel = True
                            blnNouveau = False
                            Exit Sub
                        End If
                    Next
                End If
            End If

            'On vérifie si des mandats sont présents dans le datagrid
            'Si il y en a alors il faut controler leur saisie avant de valider le formulaire
            If GridViewMandat.RowCount > 0 Then
                'Récupération du nombre de ligne de données
                If DataTableMandat.Rows.Count > 0 Then
                    For Each rowMandat In DataTableMandat.Rows
                        'Vérifie que les champs du tableau sont valides
                        intResultat = TestSaisieMandats(rowMandat)
                        If intResultat Then
                            'Affiche le message d'erreur appropirié  
                            AlerteAfficherMessage(intResultat, "", "", "")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next
                End If
            End If

            'Enregistrement
            If Enregistrer() = False Then
                ' A failed save keeps the form open with the entered data.
                e.Cancel = True

            Else

                ' blnIsModif picks a creation or a modification log entry. Both quote the company
                ' name, the code and the selected company.
                If Me.blnIsModif = False Then
                    GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Creation, TypeElementLog.Element, "", True, Nothing, True, Nothing, Nothing, Traduire("Création du destinataire") & " " + """" & txtRaisonSociale.Text & """" & " " & "(" & cbosCodeDEST.Text & ")" & " " & Traduire("dans la société") & " " + """" & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                Else
                    GestionLog.InsertLog(Traduire("Prélèvement SEPA"), CodeActionLog.Modification, TypeElementLog.Element, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification du destinataire") & " " + """" & txtRaisonSociale.Text & """" & " " & "(" & cbosCodeDEST.Text & ")" & " " & Traduire("dans la société") & " " + """" & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                End If
                ' Read after Enregistrer so the search panel refresh uses the id the save left in
                ' intIdDEST.
                gintIdElementSelectionne = intIdDEST
                RechercheMAJPanelRecherche(False, Nothing, False, True)

                ' When blnNouveau is set, the combos are refilled to include the new recipient,
                ' the fields are cleared, France is set again, and closing is cancelled so another
                ' recipient can be entered.
                If blnNouveau = True Then
                    DebitDirect.SDDRemplirComboDest(objTableCodesDEST, cbosCodeDEST, Me.blnActiverEventCboSelectChanged, False, False, "", 0)

                    DebitDirect.SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, Me.blnActiverEventCboSelectChanged)

                    VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, Me.blnActiverEventCboSelectChanged, Nothing, Nothing)

                    ViderChamps(True)
                    SauvegarderDonnees(False, False, False)

                    cbosCodeDEST.Focus()

                    cboCodePays.SelectedValue = "FR"
                    cboCodePaysBanque.SelectedValue = "FR"

                    e.Cancel = True
                End If

            End If

        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then

            'Dans le cas où la saisie actuelle du formulaire est différente
            'Des données récupérée avec RemplirchampsDest alors on propose 
            'A l'utilisateur d'enregistrer la saisie en cours

            strIban = RecupererIban().Trim

            DonneesFormulaireBic(0) = cbosCodeDEST.Text
            DonneesFormulaireBic(1) = txtRaisonSociale.Text
            DonneesFormulaireBic(2) = txtAdresse1.Text
            DonneesFormulaireBic(3) = txtAdresse2.Text
            DonneesFormulaireBic(4) = CStr(cboCodePays.SelectedValue)
            DonneesFormulaireBic(5) = txtIdentification.Text
            DonneesFormulaireBic(6) = txtMail.Text
            DonneesFormulaireBic(7) = cbosCompte.Text
            DonneesFormulaireBic(8) = strIban
            DonneesFormulaireBic(9) = txtNomBanque.Text
            DonneesFormulaireBic(10) = CStr(cboCodePaysBanque.SelectedValue)
            DonneesFormulaireBic(11) = txtCodeBic.Text

            'Test Contenu de réponse si les valeurs sont différentes
            i = 0
            ' Stays -1 when nothing changed. Otherwise it holds the message to ask with: 7200 for
            ' a new recipient, 7104 for a modified one.
            intResultat = -1

            'Enregistrement d'un nouveau Destinataire
            If intIdDEST = -1 Then

                ' Only slots 0 to 11 are compared, so final recipient fields are not checked on
                ' Cancel. For example, a new recipient whose company name was typed gives
                ' donneesBase(1) <> txtRaisonSociale.Text, and the result becomes 7200.
                For i = 0 To 11
                    If donneesBase(i) <> DonneesFormulaireBic(i) Then
                        intResultat = 7200
                        Exit For
                    End If
                Next

                ' A change in the group grid triggers the same question even when every field
                ' matches.
                boolRejeter = TestModificationChampsGroupes()
                If boolRejeter = True Then
                    intResultat = 7200
                End If

            Else

                'Il s'agit d'une modification destinataire
                For i = 0 To 11
                    ' For an existing recipient the comparison uses donnees rather than
                    ' donneesBase.
                    If donnees(i) <> DonneesFormulaireBic(i) Then
                        intResultat = 7104
                        Exit For
                    End If
                Next

                boolRejeter = TestModificationChampsGroupes()
                If boolRejeter = True Then
                    intResultat = 7104
                End If

            End If

            'Si intResultat <> -1 alors la saisie a été modifiée
            If intResultat <> -1 Then

                intReponseUser = AlerteAfficherMessage(intResultat, "", "", "")
                Me.Refresh()

                ' Yes saves through the OK path. No lets the form close without saving. Any other
                ' answer cancels the close and returns focus to the recipient code.
                Select Case intReponseUser
                    Case MsgBoxResult.Yes
                        GoTo EnregistrerDestinataire
                    Case MsgBoxResult.No
                    Case Else
                        e.Cancel = True
                        cbosCodeDEST.Focus()
                End Select

            End If

        End If

        ' Reached after a successful save, an unchanged Cancel, a No answer or another
        ' DialogResult.
        blnNouveau = False

    End Sub

    ''' <summary>
    ''' Does nothing while the flag is off. Picking the last entry, when there are at least two, or
    ''' clearing the selection empties the form. Any other choice tries to lock and load that
    ''' recipient, and restores the previous selection if that fails.
    ''' </summary>
    Private Sub cbosCodeDEST_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbosCodeDEST.SelectedIndexChanged

        If blnActiverEventCboSelectChanged = True Then

            'Desactive gestion event CboLeave
            blnActiverEventCboLeave = False

            'On supprime l'éventuelle présence du destintaire A la societe slectionnée LORSQUE
            'on clique sur un autre destinataire dans la liste
            blnAjouterDESTASocieteSelectionnee = False

            ' And binds tighter than Or here, so the test is (at least two items And last index)
            ' Or index -1. For example, with 5 items, index 4 or -1 clears the form, and index 3
            ' loads a recipient.
            If cbosCodeDEST.Items.Count >= 2 And cbosCodeDEST.SelectedIndex = cbosCodeDEST.Items.Count - 1 Or cbosCodeDEST.SelectedIndex = -1 Then
                ViderChamps(True)
                SauvegarderDonnees(False, False, False)
            Else

                ' The new id is passed before the current one. The result decides whether the
                ' chosen recipient may be edited.
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosCodeDEST.SelectedValue), intIdDEST, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD, -1, -1)

                If blnModifAutorisee = True Then

                    ViderChamps(False)

                    'Si reponse = true alors c'est bon
                    If RemplirChampsDEST(CInt(cbosCodeDEST.SelectedValue)) Then
                        SauvegarderDonnees(False, False, False)
                        GoTo PositionnerCurseur
                    End If

                    ' Reached only when loading failed. The same call is made with the two ids
                    ' swapped.
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDEST, CInt(cbosCodeDEST.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_DEST_SDD, -1, -1)
                Else
                    AlerteAfficherMessage(8602, "", "", "")
                End If

                ' The previous selection is put back with the flag off so this handler is not run
                ' again. A previous id of -1 also clears the typed text.
                blnActiverEventCboSelectChanged = False
                cbosCodeDEST.SelectedValue = intIdDEST

                If intIdDEST = -1 Then
                    cbosCodeDEST.ResetText()
                End If
                blnActiverEventCboSelectChanged = True

            End If

' Reached directly after a successful load and after the fallback. Moves the caret to the end of
' the code while the combo has focus.
PositionnerCurseur:
            If cbosCodeDEST.Focused Then
                cbosCodeDEST.SelectionStart = cbosCodeDEST.Text.Length
            End If

        End If

    End Sub

    Private Sub cbosCodeDEST_leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbosCodeDEST.Leave

        ' Both grid row handles are reset on every exit from the combo, even when the flag is off.
        intRowHandle2 = -1
        intRowHandleMandat = -1

        ' Runs once per typing session: the flag set by KeyDown is cleared first.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            'On supprime l'éventuelle présence du destintaire A la societe slectionnée LORSQUE
            'on clique sur un autre destinataire dans la liste
            blnAjouterDESTASocieteSelectionnee = False

            ' Empty text or the "Nouveau....." text empties the whole form.
            If cbosCodeDEST.Text = "" Or cbosCodeDEST.Text = "Nouveau....." Then

                ViderChamps(True)
                SauvegarderDonnees(False, False, False)

            Else

                ' Any other typed text is treated as a new code. The user's element locks are
                ' released, intIdDEST becomes -1 so saving creates a recipient, and the form moves
                ' on to the company name with France as the default countries.
                ViderChamps(False)

                ConnexionLiberrerElements(gintIdUtilisateur, True)

                intIdDEST = -1

                txtRaisonSociale.Focus()

                SauvegarderDonnees(False, False, False)

                cboCodePays.SelectedValue = "FR"
                cboCodePaysBanque.SelectedValue = "FR"

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the recipient combo: the last entry or no selection clears the account
    ''' fields, and any other index loads that account. The SauvegarderDonnees calls here pass True
    ''' as the first argument.
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbosCompte.SelectedIndexChanged

        'On a changé le compte sélectionné dans le combo
        If blnActiverEventCboSelectChanged = True Then

            blnActiverEventCboLeave = False

            If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False, False)
            Else
                ' While RemplirChampsCompte runs, this holds the list index. It is replaced right
                ' after the If block.
                intDodCodeSelectionne = cbosCompte.SelectedIndex
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True, False, False)
            End If

            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

        End If


        ' Runs even when selection events are suspended, so it always ends holding the selected
        ' row's DOD_CODE. It stays -1 when nothing is selected or the item is not a DataRowView.
        intDodCodeSelectionne = -1

        If Not IsNothing(cbosCompte) Then
            If Not IsNothing(cbosCompte.SelectedItem) Then
                If TypeOf (cbosCompte.SelectedItem) Is DataRowView Then
                    ' If the value cannot be parsed, TryParse sets the result to 0, not -1.
                    Int32.TryParse(DirectCast(cbosCompte.SelectedItem, DataRowView).Item("DOD_CODE"), intDodCodeSelectionne)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clears the account fields only after free typing that left the combo empty or on
    ''' "Nouveau.....".
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cbosCompte.Leave

        'On a changé le compte sélectionné dans le combo
        If blnActiverEventCboLeave = True Then

            blnActiverEventCboLeave = False

            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then
                blnEditionManuelleDom = False
                ViderChampsCompte(True, True)
                SauvegarderDonnees(True, False, False)
            End If

        End If

        ' The buttons that associate a mandate or a group to the account are only enabled while
        ' the account text is not blank.
        If Not (cbosCompte.Text Is Nothing) AndAlso Not (cbosCompte.Text.Trim = "") Then
            btnAssocierMandat.Enabled = True
            btnAssocierGroupe.Enabled = True
        Else
            btnAssocierMandat.Enabled = False
            btnAssocierGroupe.Enabled = False
        End If

        ' This test runs after the clearing above, so it can turn manual editing back on for the
        ' same text.
        If TurboDLL.General.IsEmpty(cbosCompte.Text, True) = False Then
            blnEditionManuelleDom = True
        End If

    End Sub

    Private Sub txtCodeBic_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtCodeBic.EditValueChanged

        ' BIC codes have 8 or 11 characters, so either length runs the Leave handler at once.
        ' Emptying the field also clears the bank name, and other lengths do nothing.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            txtNomBanque.ResetText()
        End If

    End Sub

#End Region

End Class
