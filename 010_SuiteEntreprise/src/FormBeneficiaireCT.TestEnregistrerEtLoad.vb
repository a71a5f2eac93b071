Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.General
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors

Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

#Region "definition des delegates, variables et evènements"

#Region "Variables"



#End Region

#Region "Methodes"

    ''' <summary>
    ''' Return codes: 0 nothing to save, 1 update the existing beneficiary, 2 create it, 3 stop
    ''' (refusal, lock failure or check failure), 4 the user answered No to message 7302.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        Dim intI As Integer
        Dim strIban As String
        Dim objFiltre As DataRow()
        Dim strFiltre As String
        Dim strTriCDT As String
        Dim objRow As DataRow
        Dim strNom As String
        Dim strRequete As String
        Dim objResultat As DialogResult
        Dim objRetour As MsgBoxResult
        Dim objTableSociete As DataTable
        Dim objDataRow As DataRow
        Dim strNomSociete As String

        ' True lets the duplicate checks below run on objTableTemp. False ends with message 8124
        ' and code 3.
        If CreditTransfert.SCTTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, CType(cbosCodeBenef, KryptonComboBox).Text) = True Then
            If objTableTemp.Rows.Count <> 0 Then ' il y a des enregistrements: il s'agit de doublons
                If intIdBenef <> -1 Then
                    ' Cas 1 : Bénéficiaire existant : Mise à jour du code et/ou de la modif des données
                    ' Si un bénéficiaire existant est modifié , il n'y aura pas de doublons pour Code Bene, RS,
                    ' cp ville pays, Iban , CDT . Les doublons potentiels sont donc inutile, mais risquent de se produire
                    ' si on modifie le code et/ou un champ utilisé dans les données -> réaliser un test sur les données


                    strIban = RecupererIban.Trim
                    '''''''' code copié de la fiche bisGene___BeneficiaireCT : Condition : bénéficiaire déjà existant dans la base ''''''''''
                    Dim strARRAY() As String = {CType(cbosCodeBenef, KryptonComboBox).Text, _
                                        CType(txtRaisonSociale, TextEdit).Text, _
                                        CType(txtAdresse1, TextEdit).Text, _
                                        CType(txtAdresse2, TextEdit).Text, _
                                        CStr(CType(cboCodePays, KryptonComboBox).SelectedValue), _
                                        CType(txtIdentification, TextEdit).Text, _
                                        CType(txtMail, TextEdit).Text, _
                                        CType(cbosCompte, KryptonComboBox).Text, _
                                        strIban, _
                                        txtNomBanque.Text, _
                                        CStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue), _
                                        CType(txtCodeBic, TextEdit).Text}

                    Dim intJ As Integer
                    ' Only indexes 0 to 6 (code, name, both addresses, country, identification,
                    ' mail) are compared, so donnees must hold its values in the same order as
                    ' strARRAY. The first difference returns at once, after the multi-company
                    ' confirmation.
                    For intI = 0 To 6

                        If donnees(intI) <> strARRAY(intJ) Then

                            ' poser la question si modification pour toutes les sociétés
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                Return 3
                            End If
                            Return 1
                            'Pas de MAJ de la table des groupes, car alimentés indépendamment
                        End If
                        intJ += 1
                    Next intI

                Else

                    'Cas 2, Nouveau bénéficiaire
                    'il y a des enregistrements dans la table :
                    'Si le code societe et l'id sont déjà dans la base => doublons
                    'Si le code société n'est pas dans la base, et l'ID bene oui => le benef est partagé
                    'Si le code société et l'ID bene ne sont pas dans la base => nouveau benef qu'il faut saisir
                    'on teste d'abord si le benef existe déjà pour la société sélectionnée :

                    strFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    ' Only rows of the selected company are kept, so any match means this code
                    ' already exists for that company.
                    strTriCDT = "SOC_CODE ASC"

                    '  Rechercher les enregistrements qui correspondent à la société sélectionnée
                    objFiltre = objTableTemp.Select(strFiltre, strTriCDT, DataViewRowState.CurrentRows)

                    If objFiltre IsNot Nothing Then

                        If objFiltre.Length <> 0 Then

                            objResultat = AlerteAfficherMessage(7302, "", "", "")
                            Refresh()
                            Select Case objResultat
                                Case DialogResult.Yes  'Modifier maintenant
                                    ' The lock is taken on the first row's ID_BENEF before the
                                    ' confirmation. A refused confirmation still returns 3.
                                    If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows.Item(0).Item("ID_BENEF"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1) = True Then
                                        If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                            Return 3
                                        End If

                                        ' From here on, the record counts as an existing
                                        ' beneficiary for the save.
                                        intIdBenef = objTableTemp.Rows.Item(0).Item("ID_BENEF")
                                        Return 1
                                    Else
                                        '  Message venant de bdd : "Impossible de modifier cette fiche, l'enregistrement est en cours d'utilisation par un autre utilisateur !"
                                        AlerteAfficherMessage(8832, "", "", "")
                                        Return 3
                                    End If

                                Case DialogResult.No 'Annuler'

                                    Return 4

                                Case Else
                                    Return 3

                            End Select
                        End If
                    End If

                    'Sélection du numéro de la société pour laquelle l'enregistrement est fait
                    objRow = objTableTemp.Rows.Item(0)

                    ' Kept when SOC_CODE is null or the company query returns no row.
                    strNom = "(inconnue)"
                    If (objRow.Item("SOC_CODE") IsNot DBNull.Value) Then
                        'On est dans le cas où le code bene est déjà dans la base, mais pas pour
                        'la société sélectionnée, => comparaison des données pour savoir si on dispose
                        'du formulaire adéquat :
                        'Récupération du nom de la société pour lequel le bénéficiaire existe déjà, ceci pour
                        'indiquer à l'utilisateur qu'il faut saisir les infos pour cette société

                        strRequete = "SELECT SOC_NOM from SOCIETE" & " WHERE SOC_CODE = " & objRow.Item("SOC_CODE").ToString & ";"
                        objTableSociete = Nothing
                        objTableSociete = RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                        If (objTableSociete IsNot Nothing) Then
                            If (objTableSociete.Rows.Count <> 0) Then
                                objDataRow = objTableSociete.Rows.Item(0)
                                strNomSociete = CStr(objDataRow.Item("SOC_NOM"))
                                strNom = strNomSociete
                            End If
                        End If

                    End If

                    objRetour = AlerteAfficherMessage(6512, strNom, "", "")
                    If objRetour = MsgBoxResult.Yes Then
                        If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows.Item(0).Item("ID_BENEF"), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEF_SCT, 0, -1) = True Then
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                Return 3
                            End If

                            intIdBenef = objTableTemp.Rows.Item(0).Item("ID_BENEF")
                            ' This is the only place that sets this flag. It marks an existing
                            ' beneficiary to be attached to the selected company.
                            blnAjouterBenefASocieteSelectionnee = True
                            Return 1
                        Else
                            '  Message venant de bdd : "Impossible de modifier cette fiche, l'enregistrement est en cours d'utilisation par un autre utilisateur !"
                            AlerteAfficherMessage(8832, "", "", "")
                            Return 3
                        End If
                    Else
                        Return 3
                    End If

                End If
            Else
                'Enregistrer bene et compte
                Return 2

            End If
        Else
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' Reached when an existing beneficiary's first seven fields are all unchanged.
        Return 0
    End Function

    ''' <summary>
    ''' Same return codes as TestEnregistrerBeneficiaire. Only account fields decide here.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        Dim intI As Integer
        Dim strIban As String
        Dim objFiltre() As DataRow
        Dim strFiltre As String

        ' Si le compte est vide, il n'est pas traité => Pas de comparaison possible
        If cbosCompte.Text = "" Then
            Return 0
        End If

        strIban = RecupererIban.Trim

        If intIdCompte <> -1 Then ' Cas d'un compte existant on test les doublons

            ' Chaines de caractères contenant les infos du bénéficiaire
            Dim strARRAY() As String = {CType(cbosCodeBenef, KryptonComboBox).Text, _
                                CType(txtRaisonSociale, TextEdit).Text, _
                                CType(txtAdresse1, TextEdit).Text, _
                                CType(txtAdresse2, TextEdit).Text, _
                                CStr(CType(cboCodePays, KryptonComboBox).SelectedValue), _
                                CType(txtIdentification, TextEdit).Text, _
                                CType(txtMail, TextEdit).Text, _
                                CType(cbosCompte, KryptonComboBox).Text, _
                                strIban, _
                                txtNomBanque.Text, _
                                CStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue), _
                                CType(txtCodeBic, TextEdit).Text}
            ' Indexes 7 to 9 are the account, IBAN and bank name. The bank country and BIC (10 and
            ' 11) are not compared here.
            For intI = 7 To 9

                If donnees(intI) <> strARRAY(intI) Then

                    ' poser la question si modification pour toutes les sociétés
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                        Return 3
                    End If

                    ' The IBAN duplicate check runs only after the user has accepted a change
                    ' affecting several companies.
                    If CreditTransfert.SCTEnregistrerSiDoublonIban(strIban, intIdCompte) = False Then
                        Return 3
                    End If

                    Return 1
                    'Pas de MAJ de la table des groupes, car ces champs ne sont pas des champs principaux (pas indexés)

                End If

            Next intI
        Else
            'Enregistrer bene et compte

            If objTableTemp.Rows.Count <> 0 Then

                ' Si le bénéficiaire existe déjà  et le compte n'existe pas il faut quand meme recuperer l'id du compte
                ' récupérer l'id_compte si le compte existe pour un bene existant

                ' poser la question si modification pour toutes les sociétés
                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                    Return 3
                End If

                ' Apostrophes are doubled because the text goes into a DataTable.Select filter
                ' literal.
                strFiltre = "DOB_AGENCE = '" & CType(cbosCompte, KryptonComboBox).Text.Replace("'", "''") & "'"

                'Rechercher les enregistrements qui possedent le meme compte
                objFiltre = objTableTemp.Select(strFiltre, "DOB_AGENCE", DataViewRowState.CurrentRows)

                If objFiltre IsNot Nothing Then
                    If objFiltre.Length <> 0 Then

                        ' An account with the same label already exists for this beneficiary, so
                        ' its DOB_CODE is reused and code 1 updates it.
                        intIdCompte = CInt(objFiltre(0).Item("DOB_CODE"))
                        If CreditTransfert.SCTEnregistrerSiDoublonIban(strIban, intIdCompte) = True Then
                            Return 1
                        Else
                            'Erreur

                            Return 3
                        End If
                    End If
                End If

                ' Le bénéficiaire existe, mais pas le compte :
                If CreditTransfert.SCTEnregistrerSiDoublonIban(strIban, intIdCompte) = True Then
                    Return 2
                Else
                    'Erreur

                    Return 3
                End If


            Else

                ' Le bénéficiaire n'existe pas ( nouveau benef ) , il reste donc à enregistrer le compte associé
                If CreditTransfert.SCTEnregistrerSiDoublonIban(strIban, intIdCompte) = True Then
                    Return 2
                Else
                    'Erreur

                    Return 3
                End If

            End If


        End If

        Return 0
    End Function
    Private Function TestEnregistrerGroupes() As Integer

        'Si le compte n'est pas renseigné, ça ne sert à rien de mettre à jour le groupe
        If cbosCompte.Text = "" Then
            Return 0
        End If

        ' Group rows are saved only when their fields changed. Account fields alone never trigger
        ' this.
        If TestModificationChampsGroupes() = False Then
            Return 0
        End If

        ' A new beneficiary with no existing rows is not shared, so no question is asked.
        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
            ' poser la question si modification pour toutes les sociétés
            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                Return 3
            End If
        End If

        Return 1
    End Function
    Private Function TestEnregistrerUltimateCreditor() As Integer

        ' Vérifie si on a besoin de rajouter les modifications pour  le compte , avec le Cdt et /ou avec le bene final
        Dim strIban As String

        ' The ultimate creditor is checked only when the feature flag is 1 and its panel is shown.
        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then

            ' In VB, = Nothing on a String also matches an empty string.
            If cbosCodeUltimateCreditorBenef.Text = Nothing Then
                Return 0
            End If
            If cbosCodeUltimateCreditorBenef.Text = "" Then
                Return 0
            End If
            ' The placeholder item counts as no selection.
            If cbosCodeUltimateCreditorBenef.Text = "- Sélectionnez un Bénéficiaire final -" Then
                Return 0
            End If

            strIban = RecupererIban.Trim

            ' A non-empty strUltimateRs means an ultimate creditor is already loaded, so only
            ' fields 12 to 16 are compared for an update.
            If strUltimateRs <> "" Then ' existant
                Dim strDONNEES() As String = {CType(cbosCodeBenef, KryptonComboBox).Text, _
                                         CType(txtRaisonSociale, TextEdit).Text, _
                                        CType(txtAdresse1, TextEdit).Text, _
                                        CType(txtAdresse2, TextEdit).Text, _
                                         CStr(CType(cboCodePays, KryptonComboBox).SelectedValue), _
                                        CType(txtIdentification, TextEdit).Text, _
                                        CType(txtMail, TextEdit).Text, _
                                        CType(cbosCompte, KryptonComboBox).Text, _
                                        strIban, _
                                        txtNomBanque.Text, _
                                        CStr(CType(cboCodePaysBanque, KryptonComboBox).SelectedValue), _
                                        CType(txtCodeBic, TextEdit).Text, _
                                        CType(cbosCodeUltimateCreditorBenef, KryptonComboBox).Text, _
                                       CType(txtUltimateCreditorAdresse1, TextEdit).Text, _
                                       CType(txtUltimateCreditorAdresse2, TextEdit).Text, _
                                        CStr(CType(cboUltimateCreditorCodePays, KryptonComboBox).SelectedValue), _
                                        CType(txtUltimateCreditorIdentification, TextEdit).Text}

                Dim intJ As Integer

                For intJ = 12 To 16
                    If donnees(intJ) <> strDONNEES(intJ) Then
                        Return 1

                    End If

                Next
            Else
                ' A new ultimate creditor gets code 2 only when no row with this name exists for
                ' the beneficiary.
                If SiDoublonUltimateCreditor(CType(cbosCodeUltimateCreditorBenef, KryptonComboBox).Text, intIdBenef) = True Then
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
    ''' True means no duplicate was found and saving can go on. False comes from a failed query or
    ''' from a duplicate, which also shows message 5714.
    ''' </summary>
    Public Function SiDoublonUltimateCreditor(ByVal StrUltCdtRS As String, ByVal intIdBenef As Integer) As Boolean


        Dim strSQLTXT As String
        ' Existence des bénéficiaire dans la table "BENEFICIAIRE_CREDITOR/DEBITOR", Oui Doublon si bene deja dans la table
        Dim objTable As DataTable

        ' The name has its apostrophes doubled for the SQL literal. The beneficiary id is numeric
        ' and is concatenated as is.
        strSQLTXT = " SELECT * FROM ULTIMATE_CREDITOR " & _
                          " WHERE ULTCDT_RS = '" & Replace(StrUltCdtRS, "'", "''") & _
                          "' AND ID_BENEF = " & intIdBenef & " ; " ' tout le test


        objTable = New DataTable
        objTable = RecupererDonneesBase(strSQLTXT, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If objTable Is Nothing Then
            Return False
        End If


        If objTable.Rows.Count <> 0 Then ' il y a des enregistrements: il s'agit de doublons
            AlerteAfficherMessage(5714, "", "", "")
            Return False
        Else
            Return True
        End If


    End Function

    Private Sub MajCaractGroupeDansDataTable()

        Dim objDataRow As DataRow
        If DataTableGroupe.Rows.Count > 0 Then
            ' The focused row handle is passed as is, so the right row is found even when the grid
            ' view is sorted or filtered.
            objDataRow = GridViewGroupe.GetDataRow(GridViewGroupe.FocusedRowHandle)
            objDataRow.BeginEdit()
            ' The edit box's text is written back into BENEF_RI of the focused group row.
            objDataRow.Item("BENEF_RI") = txtMotif1.Text
            objDataRow.EndEdit()
        End If

    End Sub


    Private Sub MajCaractGroupeDansGroupbox()

        If GridViewGroupe.RowCount > 0 Then
            ' The reverse of MajCaractGroupeDansDataTable. The box is cleared when the grid has no
            ' rows.
            txtMotif1.Text = GridViewGroupe.GetFocusedRowCellValue(GridViewGroupe.Columns.Item("BENEF_RI"))
        Else
            txtMotif1.Text = ""
        End If

    End Sub
#End Region

#Region "Evènements"

    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Lorsque l'on appuie sur la touche Entrée, le focus passe au contrôle suivant
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then System.Windows.Forms.SendKeys.Send("{TAB}")
        If e.KeyCode <> Keys.Return AndAlso e.KeyCode <> Keys.Enter Then
            'Si une liste est en cours à la fermeture du formulaire
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            End If
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Select Case Asc(e.KeyChar)
            ' Character 3 is Ctrl+C. It disarms the combo Leave handling that other keys arm.
            Case 3 'Ctrl+C
                'Si une liste est en cours à la fermeture du formulaire
                If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                    blnActiverEventCboLeave = False
                End If

        End Select
    End Sub

    Private Sub FormBeneficiaireCT_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' -1 marks creation mode throughout the form, so this picks the help anchor for creation
        ' or modification.
        If intIdBenef = -1 Then
            AideMajParametres(ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, "#Creer", "")
        Else
            AideMajParametres(ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormBeneficiaireCT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Domiciliations are loaded before the combos are filled and the fields populated.
        loadDomiciliations()

        'Masques
        RepositoryItemTextEditCFONB.Mask.EditMask = General.setEditMask("CFONB+ESPACE", 10)
        ' The mask type must be RegEx for the CFONB expression to apply to the combo editor.
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = General.setEditMask("CFONB+ESPACE", 10)
        RepositoryItemTextEditMontant.Mask.EditMask = TurboDLL.General.setEditMaskMontant(10, 2)


        'Icone image du bouton scan compte dans le tableau
        Dim objImages As New ImageList
        objImages.TransparentColor = Color.Transparent
        ' Images come from a file-based "images" resource set in the application directory.
        Dim MonResourceManager As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        'Général
        General.GeneralAjouterImage("toolbar_rechercher", MonResourceManager, objImages)
        btnListeBanques.ImageList = objImages
        ' Index 0 is valid because exactly one image was added to the list.
        btnListeBanques.ImageIndex = 0

        CreditTransfert.SCTRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        CreditTransfert.SCTRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
        VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)

        ' Selection-changed handlers are off while fields are filled in code. They are turned back
        ' on after the snapshot below.
        blnActiverEventCboSelectChanged = False

        'Selon le code du bénéficiaire, afficher la modification ou la création de bénéficiaire
        'Cas modification:
        If intIdBenef <> -1 Then
            Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire")
            ' Verifier si l 'historique depuis la fiche modif est autorisé
            If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                btnHistorique.Enabled = False
            Else
                btnHistorique.Enabled = True
            End If

            ' The beneficiary is selected by id, and its fields are then loaded from the combo's
            ' selected value.
            cbosCodeBenef.SelectedValue = intIdBenef
            RemplirChampsBenef(CType(cbosCodeBenef.SelectedValue, Integer))

            ' Modification opens on the detail group. Creation uses the default group with
            ' prefilled group rows.
            Afficher(GROUPE_DETAIL)

            'Cas création:
        Else

            Me.Text = TurboDLL.General.Traduire("Nouveau bénéficiaire")
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            txtCodeBic.ResetText()

            PreremplirDataGridGroupe()
            Afficher(GROUPE_DEFAUT)

        End If

        'Sauvegarder les données afin d'effectuer un ctrl+z ultérieur
        SauvegarderDonnees(False, False, False)

        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        ' The FR defaults are set after the snapshot and with events enabled, so the selection
        ' handlers run for them.
        If intIdBenef = -1 Then
            'pays de destination
            cboCodePays.SelectedValue = "FR"
            cboCodePaysBanque.SelectedValue = "FR"
        End If
        If gintUltimate = 1 Then
            btnMontrerUltimate.Visible = True
        End If
        If GridViewGroupe.RowCount = 0 Then
            AfficherPanelGroupeVide()
        End If
        If DataTableGroupe.Rows.Count > 0 Then
            txtMotif1.Enabled = True
        End If

    End Sub
#End Region

#End Region
End Class
