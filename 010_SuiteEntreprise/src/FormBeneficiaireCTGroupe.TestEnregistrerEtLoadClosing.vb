' Validates, saves and handles the lifecycle of a SEPA credit-transfer beneficiary edited in a
' group dialog. The Test* functions return integer status codes that separate plain success,
' success after user confirmation, an already existing record and user abandonment. Load fills the
' combos and fields while blnActiverEventCboSelectChanged is off, then snapshots the inputs with
' SauvegarderDonnees. Closing rebuilds the same 15-slot field array and compares it slot by slot
' with the snapshot arrays donnees/donneesBase, so the slot order must match wherever these arrays
' are built. Form fields objTableTemp, intIdBenef and intIdCompte are shared between the tests and
' are overwritten by them.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Helpers
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports System.Data.OleDb
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit

Imports ControlUtil
Imports DevExpress

Imports TurboDLL

Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm




    ''' <summary>
    ''' Modification (intIdBenef &lt;&gt; -1) and addition take separate paths. In modification only
    ''' slots 0 to 6 are compared with the snapshot, and the first difference decides the result. In
    ''' addition the result depends on whether the matching rows belong to the selected company and
    ''' on the user's answers.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        'Test le bénéficiaire avant enregistrement
        'On retourne :
        '- 0 si ok
        '- 1 si ok mais l'utilisateur a confirmé l'enregistrement alors qu'il y a déjà plusieurs sociétés associées au bénéficiaire
        '- 2 si bénéficiaire similaire déjà associé à société
        '- 3 si abandon par l'utilisateur
        '- 4 si bénéficiaire similaire non associé à société mais abandon par l'utilisateur

        Dim strRequete As String
        Dim intCpt As Integer
        Dim strIban As String
        ' Slot order: 0 code, 1 company name, 2-3 address lines, 4 country, 5 identification, 6
        ' mail, 7 account label, 8 IBAN, 9 bank name, 10 bank country, 11 BIC, 12 amount, 13 group
        ' reference, 14 motive.
        Dim strDonnees() As String


        ' A False return from the presence test shows message 8124 and abandons. When it returns
        ' True, the code below reads objTableTemp as the matching rows, using the columns
        ' SOC_CODE, ID_BENEF and DOB_AGENCE.
        If Not CreditTransfert.SCTTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, CType(Me.cbosCodeBenef, KryptonComboBox).Text) Then
            'On teste la présence du bénéficiaire dans la base pour ne pas enregistrer un doublon

            'On en profite pour charger objTableTemp qui servira aussi juste après

            AlerteAfficherMessage(8124, "", "", "")
            Return 3

        Else
            ' With no matching row the function returns 2 at the Else branch below, not 0.
            If objTableTemp.Rows.Count <> 0 Then
                'Le bénéficiaire existe déjà dans la base


                If intIdBenef <> -1 Then
                    'Cas de la modification d'un bénéficiaire déjà existant dans la base

                    strIban = RecupererIban.Trim
                    ' Built in the same order as the snapshot so that the indexes compared below
                    ' refer to the same field.
                    strDonnees = New String() {CType(Me.cbosCodeBenef, KryptonComboBox).Text,
                                                CType(Me.txtRaisonSociale, TextEdit).Text,
                                                CType(Me.txtAdresse1, TextEdit).Text,
                                                CType(Me.txtAdresse2, TextEdit).Text,
                                                CType(Me.cboCodePays, KryptonComboBox).SelectedValue,
                                                CType(Me.txtIdentification, TextEdit).Text,
                                                CType(Me.txtMail, TextEdit).Text,
                                                CType(Me.cbosCompte, KryptonComboBox).Text,
                                                strIban,
                                                Me.txtNomBanque.Text,
                                                CType(Me.cboCodePaysBanque, KryptonComboBox).SelectedValue,
                                                CType(Me.txtCodeBic, TextEdit).Text,
                                                Me.txtMontant.getMontant(),
                                                CType(Me.txtReferenceGroupe, TextEdit).Text,
                                                CType(Me.txtMotif1, TextEdit).Text}


                    ' Only the identity slots (code through mail) are checked. For example, if
                    ' only the mail changed, slot 6 differs, so the multi-company confirmation
                    ' (message 6502) decides between 1 and 3. With no difference the loop ends and
                    ' the function returns 0.
                    For intCpt = 0 To 6
                        If donnees(intCpt) <> strDonnees(intCpt) Then
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                Return 1
                            Else
                                Return 3
                            End If
                        End If
                    Next

                Else
                    'Cas de l'ajout du bénéficiaire

                    strRequete = "SOC_CODE = " & gintSocieteSelectionne & ""

                    ' With gintSocieteSelectionne = 12 the filter is "SOC_CODE = 12", which keeps
                    ' only the rows linked to the selected company.
                    Dim drTemp() As DataRow = objTableTemp.Select(strRequete, "SOC_CODE ASC", DataViewRowState.CurrentRows)

                    ' Rows found here mean the beneficiary is already linked to the current
                    ' company, so the user chooses whether to reuse it.
                    If Not drTemp Is Nothing And drTemp.Length <> 0 Then

                        Dim intResultat As DialogResult
                        ' The message result is read as a Yes/No/other dialog answer.
                        intResultat = CType(AlerteAfficherMessage(7302, "", "", ""), DialogResult)
                        ' Repaints the form after the dialog closes.
                        Me.Refresh()
                        Select Case intResultat

                            Case DialogResult.Yes
                                ' Yes locks the existing beneficiary (ID_BENEF of the first table
                                ' row) for this user and company as a TYPE_BENEF_SCT element
                                ' before reusing it. If the lock fails, message 8832 is shown and
                                ' the user abandons.
                                If ConnexionVerouiller(gintIdUtilisateur, CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer), 0, gintSocieteSelectionne,
                                                       -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1) Then

                                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                        Return 3
                                    End If

                                    ' Takes the id from the first row of the whole table, while
                                    ' the No branch below takes it from the first filtered row.
                                    intIdBenef = CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer)

                                    Return 1

                                Else
                                    AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If

                            Case DialogResult.No
                                ' No adopts the existing id without locking or asking for
                                ' confirmation and returns 4.
                                intIdBenef = CType(drTemp(0).Item("ID_BENEF"), Integer)
                                Return 4

                            ' Any other answer, such as a cancelled dialog, abandons.
                            Case Else
                                Return 3

                        End Select
                    Else
                        'Il existe déjà cette domiciliation mais pour une autre société. On en prévient l'utilisateur et on cherche le nom de cette société

                        Dim dtbTamponEdition As DataTable
                        Dim drEdition As DataRow

                        ' Shown in the message when SOC_CODE is null or the company lookup returns
                        ' nothing.
                        Dim strNomEditionner As String = "(inconnue)"
                        Dim strRequeteEdition As String

                        ' The first matching row supplies the company that is named to the user.
                        drEdition = objTableTemp.Rows(0)

                        If Not drEdition("SOC_CODE") Is System.DBNull.Value Then
                            ' Looks up the company name in the company module database, using the
                            ' row's SOC_CODE as the key.
                            strRequeteEdition = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & drEdition("SOC_CODE").ToString & ";"

                            dtbTamponEdition = Nothing
                            dtbTamponEdition = RecupererDonneesBase(strRequeteEdition, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                            ' A null result or an empty table keeps the default name.
                            If Not dtbTamponEdition Is Nothing AndAlso dtbTamponEdition.Rows.Count <> 0 Then
                                strNomEditionner = CType(dtbTamponEdition.Rows(0).Item("SOC_NOM"), String)
                            End If

                        End If

                        ' Message 6512 is formatted with the company name, and only Yes continues
                        ' to the lock and confirmation steps.
                        If AlerteAfficherMessage(6512, strNomEditionner, "", "") = MsgBoxResult.Yes Then

                            If ConnexionVerouiller(gintIdUtilisateur, CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer), 0, gintSocieteSelectionne,
                                                   -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1) Then

                                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                    Return 3
                                End If

                                intIdBenef = CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer)
                                ' Set only on this path, where the existing beneficiary was found
                                ' under another company.
                                blnAjouterBenefASocieteSelectionnee = True

                                Return 1

                            Else
                                AlerteAfficherMessage(8832, "", "", "")
                                Return 3

                            End If

                        Else
                            Return 3

                        End If

                    End If


                End If


            Else
                ' Reached when the presence test returned no row.
                Return 2
            End If

        End If

        ' Reached only in modification mode when slots 0 to 6 match the snapshot.
        Return 0

    End Function
    ''' <summary>
    ''' Stores the text of cbosCompte into DOB_AGENCE of the selected domiciliation when it differs,
    ''' then mirrors the value into objTableTemp and objTableBeneficiaire. The function returns
    ''' False on a failed update or on an exception, which is logged.
    ''' </summary>
    Private Function TestMajDomiciliation() As Boolean
        Try
            ' This stops the combo's SelectedIndexChanged handler from reacting while the
            ' account text and tables are updated. It is set back to True before the function returns.
            blnActiverEventCboSelectChanged = False

            ' An empty account text or no selected domiciliation (-1) is treated as success with
            ' nothing to write.
            If IsNothing(cbosCompte) OrElse IsNothing(cbosCompte.Text) OrElse cbosCompte.Text.ToString = String.Empty OrElse intDodCodeSelectionne = -1 Then
                Return True
            End If

            'On teste si la valeur a changé

            Dim strWhere = String.Format("DOB_CODE = {0}", intDodCodeSelectionne)
            ' Reads the stored value so that an unchanged label causes no UPDATE.
            Dim objDOB_AGENCE As String = RecupererDonneeChamp(AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), "DOMICILIATION_BENEFICIAIRE",
                                                 "DOB_AGENCE", strWhere, "", Nothing)


            ' The comparison ignores case: a stored "Compte Paris" and a typed "compte paris"
            ' compare equal, so no write is made.
            If String.Compare(objDOB_AGENCE, cbosCompte.Text, True) <> 0 Then

                ' Single quotes are doubled for the SQL literal, so O'Neil becomes 'O''Neil'.
                Dim strRequete = "UPDATE DOMICILIATION_BENEFICIAIRE SET DOB_AGENCE = '" + Replace(cbosCompte.Text.ToString, "'", "''") + "' WHERE DOB_CODE = " + intDodCodeSelectionne.ToString

                ' A result of 0 from ExecuterRequete is treated as a failed update.
                If ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD(), False, Nothing, True, -1, Nothing) = 0 Then
                    TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT ")
                    Return False
                End If

            End If


            ' Keeps the in-memory copies in step, so later reads of these tables see the new label
            ' without reloading.
            If Not IsNothing(objTableTemp) Then
                ' Only the first row is updated, and only when the table has a DOB_AGENCE column.
                If objTableTemp.Rows.Count > 0 AndAlso objTableTemp.Columns.Contains("DOB_AGENCE") Then
                    objTableTemp.Rows(0)("DOB_AGENCE") = cbosCompte.Text
                End If
            End If


            If Not IsNothing(objTableBeneficiaire) Then
                Dim drDomiTemp() As DataRow
                drDomiTemp = objTableBeneficiaire.Select("DOB_CODE = " & intDodCodeSelectionne)
                If Not IsNothing(drDomiTemp) AndAlso drDomiTemp.Length > 0 Then
                    ' The row's position is looked up so the value is written through the Rows
                    ' collection.
                    Dim Index = objTableBeneficiaire.Rows.IndexOf(drDomiTemp(0))
                    If Not IsNothing(Index) AndAlso Index <> -1 Then
                        objTableBeneficiaire.Rows(Index)("DOB_AGENCE") = cbosCompte.Text
                    End If
                End If
            End If

            blnActiverEventCboSelectChanged = True
            Return True

        Catch ex As Exception
            TurboDLL.General.AddErreurSev2ToLog("Erreur lors de la mise à jour de la domiciliation dans la fenêtre de bénéficiaire SCT : " & ex.Message & ex.StackTrace)
            Return False

        Finally
            ' Finally runs on every exit, including the early returns and the Catch, so the combo
            ' handler is always re-enabled.
            blnActiverEventCboSelectChanged = True

        End Try

    End Function


    ''' <summary>
    ''' An existing account (intIdCompte &lt;&gt; -1) is checked only on slots 7 to 9. For a new
    ''' account the result depends on objTableTemp and on a label match, and every success also
    ''' requires the IBAN duplicate check to pass.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        'Test le compte avant enregistrement
        'On retourne :
        '- 0 si ok
        '- 1 si ok mais l'utilisateur a confirmé l'enregistrement alors qu'il y a déjà plusieurs sociétés associées au compte ou à ses domiciliations
        '- 2 si compte identique déjà associé à société ou comportant déjà une domiciliation associée à société
        '- 3 si abandon par l'utilisateur

        Dim strIban As String
        Dim intCpt As Integer
        Dim strDonnees() As String

        ' The IBAN is rebuilt from the nine segment boxes joined without separators and is passed
        ' to the duplicate check.
        Dim strIbanSansEspace As String = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        If intIdCompte <> -1 Then
            strIban = RecupererIban.Trim
            strDonnees = New String() {CType(Me.cbosCodeBenef, KryptonComboBox).Text,
                                    CType(Me.txtRaisonSociale, TextEdit).Text,
                                    CType(Me.txtAdresse1, TextEdit).Text,
                                    CType(Me.txtAdresse2, TextEdit).Text,
                                    CType(Me.cboCodePays, KryptonComboBox).SelectedValue,
                                    CType(Me.txtIdentification, TextEdit).Text,
                                    CType(Me.txtMail, TextEdit).Text,
                                    CType(Me.cbosCompte, KryptonComboBox).Text,
                                    strIban,
                                    Me.txtNomBanque.Text,
                                    CType(Me.cboCodePaysBanque, KryptonComboBox).SelectedValue,
                                    CType(Me.txtCodeBic, TextEdit).Text,
                                    Me.txtMontant.getMontant(),
                                    CType(Me.txtReferenceGroupe, TextEdit).Text,
                                    CType(Me.txtMotif1, TextEdit).Text}

            'Cas de la modification d'un compte déjà existant dans la base

            For intCpt = 7 To 9
                ' Slots 7 to 9 are the account label, the IBAN and the bank name. The first
                ' difference decides the result.
                If donnees(intCpt) <> strDonnees(intCpt) Then
                    ' The multi-company confirmation comes first, then the IBAN duplicate check.
                    ' Both must pass to return 1, and refusing either returns 3.
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                        Return 3
                    Else
                        If CreditTransfert.SCTEnregistrerSiDoublonIban(strIbanSansEspace, intIdCompte) = False Then
                            Return 3
                        Else
                            Return 1
                        End If
                    End If
                End If
            Next

        Else
            'Cas de l'ajout d'un compte
            If objTableTemp.Rows.Count <> 0 Then
                ' Rows in objTableTemp mean the beneficiary already exists, so the confirmation is
                ' asked before the account is checked.
                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                    Return 3
                End If

                Dim strRequeteC As String
                Dim strRequeteT As String
                Dim drTemp() As DataRow


                ' For the label "Compte principal" the filter is "DOB_AGENCE = 'Compte
                ' principal'", sorted by DOB_AGENCE, with quotes doubled as in the SQL update.
                strRequeteC = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                strRequeteT = "DOB_AGENCE"
                drTemp = objTableTemp.Select(strRequeteC, strRequeteT, DataViewRowState.CurrentRows)
                ' A matching label reuses that domiciliation's DOB_CODE as intIdCompte, so the
                ' IBAN check runs against that account.
                If Not drTemp Is Nothing And drTemp.Length <> 0 Then
                    'Le compte existe deja : l'utilsateur veut ajouter une seconde domiciliation a un bénéficiaire déjà existant
                    'On récupère son code dans la base de données
                    intIdCompte = CType(drTemp(0).Item("DOB_CODE"), Integer)

                    If CreditTransfert.SCTEnregistrerSiDoublonIban(strIbanSansEspace, intIdCompte) Then
                        Return 1
                    Else
                        Return 3
                    End If

                Else
                    ' With no label match, intIdCompte is still -1 when the IBAN is checked, and
                    ' passing the check returns 2.
                    If CreditTransfert.SCTEnregistrerSiDoublonIban(strIbanSansEspace, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If

                End If

            Else
                'Le compte n'était pas associé à cette société : on test son Iban avant de l'enregistrer
                If CreditTransfert.SCTEnregistrerSiDoublonIban(strIbanSansEspace, intIdCompte) Then
                    Return 2
                Else
                    Return 3
                End If

            End If
        End If

        ' Reached only for an existing account whose slots 7 to 9 are unchanged.
        Return 0
    End Function

    ''' <summary>
    ''' Returns only 1 or 3. Confirmation is asked only when objTableTemp exists and has rows.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        'Test les groupes avant enregistrement
        'On retourne :
        '- 1 si ok
        '- 3 si abandon par l'utilisateur

        If Not objTableTemp Is Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                Return 3
            End If
        End If
        Return 1

    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, _
ByVal e As System.Windows.Forms.KeyEventArgs) _
Handles Me.KeyDown

        ' Enter or Return is turned into Tab, which moves focus to the next control.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then Windows.Forms.SendKeys.Send("{TAB}")

        If e.KeyCode <> Keys.Enter And e.KeyCode <> Keys.Return Then
            ' For any other key, a control whose direct base type is named "ComboBox" sets the
            ' flag.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles Me.KeyPress

        ' Ctrl+C (character code 3) arrives after the KeyDown for the same keystroke has set the
        ' flag, so this clears it again.
        If VB.Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            End If
        End If

    End Sub

    Private Sub FormBeneficiaireCTGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help anchor depends on the mode: add when intIdBenef is -1, modify otherwise.
        If intIdBenef = -1 Then
            AideMajParametres(AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, "#AjouterBenef", "")
        Else
            AideMajParametres(AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, "#ModifierBenef", "")
        End If
        ' The main form's handler is called after the help parameters are set.
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    ''' <summary>
    ''' The order matters: combos are filled, then fields are set with the selection handler off,
    ''' then the snapshot is taken, and only after that are handlers enabled and defaults applied.
    ''' </summary>
    Private Sub FormBeneficiaireCTGroupe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        loadDomiciliations()

        RepositoryItemTextEditMontant.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)


        Dim imlButtons As ImageList
        Dim rsmImages As System.Resources.ResourceManager


        imlButtons = New ImageList
        imlButtons.TransparentColor = Color.Transparent


        ' Reads the "images" resources from the application folder. They are released once the
        ' search icon has been added to the list.
        rsmImages = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        GeneralAjouterImage("toolbar_rechercher", rsmImages, imlButtons)
        rsmImages.ReleaseAllResources()

        btnListeBanques.ImageList = imlButtons
        btnListeBanques.ImageIndex = 0


        ' The combos are given the selection flag, as they are filled before the flag is turned
        ' off below.
        CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")

        CreditTransfert.SCTRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)

        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

        intEtatAffichageGroupes = AUTRES_GROUPES_DETAILLE

        ' Stops the selection-changed handler from running while the selections below are set in
        ' code.
        blnActiverEventCboSelectChanged = False

        If intIdBenef <> -1 Then
            'Cas de la modification : on remplit les champs
            Me.Text = Traduire("Modification d'un bénéficiaire du groupe")
            Me.Tag = "MODIF"
            ' In modification the beneficiary is selected in the combo, then its fields and
            ' account are loaded.
            CType(cbosCodeBenef, KryptonComboBox).SelectedValue = intIdBenef
            RemplirChampsBenef(intIdBenef, intIdCompte)

        Else
            'Cas de l'ajout : les champs restent vides
            Me.Text = Traduire("Ajout d'un bénéficiaire au groupe")
            Me.Tag = "AJOUT"
            ' In addition every combo starts with no selection.
            CType(cbosCodeBenef, KryptonComboBox).SelectedIndex = -1
            CType(cbosCompte, KryptonComboBox).SelectedIndex = -1
            CType(cboCodePays, KryptonComboBox).SelectedIndex = -1
            CType(cboCodePaysBanque, KryptonComboBox).SelectedIndex = -1
            txtCodeBic.ResetText()

            PreremplirDataGridAutresGroupes()

        End If

        'On fait une sauvegarde des données saisies au cas où l'utilisateur les changerait
        SauvegarderDonnees(False, False)

        ' The flags are reset only after the snapshot, so any later change differs from the saved
        ' values.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        If intIdBenef = -1 Then
            ' The FR defaults are set after the snapshot and with handlers active, so the
            ' selection-changed handler runs for them.
            CType(cboCodePays, KryptonComboBox).SelectedValue = "FR"
            CType(cboCodePaysBanque, KryptonComboBox).SelectedValue = "FR"
        End If
        ' When profile management is on and the current profile's INTERDIRE_GESTION_CLIENT is
        ' "oui" (both decrypted first) for a non-administrator, the beneficiary panel, BIC and
        ' IBAN/BBAN panel are disabled. Otherwise they are enabled.
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso gblnProfilEnCoursAdministrateur = False Then
            pnlBenef.Enabled = False
            txtCodeBic.Enabled = False
            pnlIbanBban.Enabled = False
        Else
            pnlBenef.Enabled = True
            txtCodeBic.Enabled = True
            pnlIbanBban.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' OK validates and saves, and may keep the form open for another entry. Cancel checks for
    ''' unsaved changes and may jump back into the OK path.
    ''' </summary>
    Private Sub FormBeneficiaireCTGroupe_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        Dim strNouveauIban As String

        Dim intErreur As Integer

        Dim intResultat As Integer


        Dim strDonnees() As String

        If Me.DialogResult = DialogResult.OK Then

' Target of the GoTo in the Cancel branch: answering Yes there runs validation and save even
' though DialogResult is Cancel.
RetournerDetail:
            ' A positive result is a message number to show, a negative one cancels the close
            ' without any message here, and zero lets the save proceed.
            intResultat = TestValidationChamps()

            If intResultat > 0 Then
                'Erreur
                AlerteAfficherMessage(intResultat, "", "", "")
                e.Cancel = True

            ElseIf intResultat < 0 Then
                e.Cancel = True
                ' Exiting here skips the blnNouveau reset at the end.
                Exit Sub

            Else
                'Pas d'erreur
                If Enregistrer() = False Then
                    'Une erreur empeche l'enregistrement
                    e.Cancel = True
                Else
                    'Remonter le code benef
                    gintIdElementSelectionne = intIdBenef

                    ' blnIsModif chooses whether a creation or a modification entry is logged.
                    If blnIsModif = False Then
                        GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.log_action_creer, GestionLogs.TypeElementLog.PARAMETRE, String.Empty, True, Nothing, True, Nothing, Nothing,
                                             Traduire("Création du bénéficiaire") & " """ & CType(Me.txtRaisonSociale, TextEdit).Text & """ (" & CType(Me.cbosCodeBenef, KryptonComboBox).Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    Else
                        GestionLogs.GestionLog.InsertLog(Traduire("Virement SEPA"), GestionLogs.CodeActionLog.log_action_modifier, GestionLogs.TypeElementLog.PARAMETRE, String.Empty, True, Nothing, True, Nothing, Nothing,
                                             Traduire("Modification du bénéficiaire") & " """ & CType(Me.txtRaisonSociale, TextEdit).Text & """ (" & CType(Me.cbosCodeBenef, KryptonComboBox).Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    End If
                    '/!\ le log indique que l'utilisateur a cliqué sur enregistrer 

                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                    ' For a new entry after saving, the code combo is reloaded, the fields are
                    ' cleared and snapshotted again, FR is restored, and the close is cancelled so
                    ' the form stays open.
                    If blnNouveau Then

                        CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")

                        ViderChamps(True)
                        ' Taking a new snapshot keeps the cleared form from being seen as
                        ' modified.
                        SauvegarderDonnees(False, False)

                        CType(cboCodePays, KryptonComboBox).SelectedValue = "FR"
                        CType(cboCodePaysBanque, KryptonComboBox).SelectedValue = "FR"


                        ' Je reste dans le détail
                        e.Cancel = True

                    End If
                End If
            End If

        ElseIf Me.DialogResult = DialogResult.Cancel Then
            'On vérifie, en cas d'annulation, si l'utilisateur a fait des modifications

            strNouveauIban = RecupererIban.Trim

            ' Same 15-slot order as the snapshot arrays.
            strDonnees = New String() {CType(Me.cbosCodeBenef, KryptonComboBox).Text,
                                        CType(Me.txtRaisonSociale, TextEdit).Text,
                                        CType(Me.txtAdresse1, TextEdit).Text,
                                        CType(Me.txtAdresse2, TextEdit).Text,
                                        CType(Me.cboCodePays, KryptonComboBox).SelectedValue,
                                        CType(Me.txtIdentification, TextEdit).Text,
                                        CType(Me.txtMail, TextEdit).Text,
                                        CType(Me.cbosCompte, KryptonComboBox).Text,
                                        strNouveauIban,
                                        Me.txtNomBanque.Text,
                                        CType(Me.cboCodePaysBanque, KryptonComboBox).SelectedValue,
                                        CType(Me.txtCodeBic, TextEdit).Text,
                                        Me.txtMontant.getMontant(),
                                        CType(Me.txtReferenceGroupe, TextEdit).Text,
                                        CType(Me.txtMotif1, TextEdit).Text}

            Dim intCptDonnees1 As Integer = 0
            intErreur = -1

            ' Tag comes from Load. In AJOUT mode the fields are compared with donneesBase (message
            ' 7200), otherwise with donnees (message 7104), and the first differing slot stops the
            ' loop.
            If DirectCast(Me.Tag, String) = "AJOUT" Then

                For intCptDonnees1 = 0 To 14

                    ' For example, if the user typed only a company name while adding, slot 1
                    ' differs and intErreur becomes 7200.
                    If donneesBase(intCptDonnees1) <> strDonnees(intCptDonnees1) Then
                        intErreur = 7200
                        Exit For
                    End If

                Next intCptDonnees1

            Else

                For intCptDonnees1 = 0 To 14

                    If donnees(intCptDonnees1) <> strDonnees(intCptDonnees1) Then
                        intErreur = 7104
                        Exit For
                    End If

                Next intCptDonnees1

            End If

            ' -1 means nothing changed, so the form closes without a question.
            If intErreur <> -1 Then

                'Affichage du message
                Dim intReponse As MsgBoxResult = AlerteAfficherMessage(intErreur, "", "", "")
                Me.Refresh()
                ' Yes saves through the OK path, No closes and discards, and any other answer
                ' keeps the form open with focus on the code combo.
                Select Case intReponse
                    Case MsgBoxResult.Yes
                        GoTo RetournerDetail

                    Case MsgBoxResult.No

                    Case Else
                        e.Cancel = True
                        CType(Me.cbosCodeBenef, KryptonComboBox).Focus()
                End Select
            End If
        End If

        ' Reached on every path except the negative-validation exit.
        blnNouveau = False
    End Sub

End Class
