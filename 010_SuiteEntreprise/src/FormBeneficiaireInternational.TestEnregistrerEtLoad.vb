#Region "Imports"
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.Structures
Imports TurboDLL.AccesEnregistrementvLn
Imports TurboDLL.AccesEnregistrementGpes
Imports ControlUtil
Imports ControlUtil.General
Imports ControlUtil.Alerte
Imports ControlUtil.AlerteChamp
Imports ControlUtil.Aide
Imports TurboDLL.BaseDeDonnees
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
#End Region

#Region "Classe FormBeneficiaireInternational"

Partial Public Class FormBeneficiaireInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables propres à la classe"

#End Region

#Region "Fonctions internes"
    ''' <summary>
    ''' Test les modifications avant enregistrement
    ''' Les modifications éventuelles sont enregistrées
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerBeneficiaire() As Integer
        ' Return codes: 0 nothing changed on an existing beneficiary, 1 save over an existing
        ' record (intIdBenef may be replaced by a matching one), 2 no matching rows so the normal
        ' save follows, 3 abandon, 4 the user declined to replace the beneficiary already in the
        ' selected company.
        Dim intI As Integer
        Dim strIbanBban As String
        ' Tester si doublons par (SOC_CODE,nom benef,adresse1 benef, identif 1 benef, code pays benef)
        If VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) Then
            ' Total = nb benef - 1
            If objTableTemp.Rows.Count <> 0 Then
                ' si la modification n'a pas eu lieu à la création d'un compte bénéficiaire
                If intIdBenef <> -1 Then
                    ' Tester si present modification
                    ' Test donnees entrees avec donnees d'origine
                    strIbanBban = RecupererIbanBban.Trim
                    ' Compared to donnees by index, so the order of these 18 values must match the
                    ' order used when the original values were stored: 0 to 8 are beneficiary
                    ' fields, 9 to 17 account and bank fields. radBBAN.Checked is stored as its
                    ' text "True" or "False".
                    Dim DonneesTest As String() = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, cboCodePays.SelectedValue, txtIdentification.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, radBBAN.Checked, strIbanBban, cbosBanque.Text, cboCodePaysBanque.SelectedValue, txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text}
                    ' 9 premiers elements du tableau données
                    For intI = 0 To 8
                        If donnees(intI) <> DonneesTest(intI) Then
                            ' The market country test runs only when the beneficiary country
                            ' (index 5) changed. Failing it stops the save with code 3.
                            If donnees(5) <> DonneesTest(5) AndAlso Not VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, intIdBenef) Then
                                ' Déjà d'un tag #VALIDER en rubrique pays du marché européen le <Date>
                                AlerteAfficherMessage(8851, "", "", "")
                                Return 3
                            End If

                            ' The first changed field among 0 to 8 ends the loop. A refusal to
                            ' apply the change to the other companies abandons the save.
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3

                            ' Sortir code 1 parce que modification sur la base de données
                            Return 1
                        End If
                    Next
                Else
                    ' Chercher la societe selectionnee
                    Dim strTri As String = "SOC_CODE = " & gintSocieteSelectionne & ""
                    Dim strOrder As String = "SOC_CODE ASC"
                    Dim rowTab As DataRow()
                    rowTab = objTableTemp.Select(strTri, strOrder, DataViewRowState.CurrentRows)

                    If Not rowTab Is Nothing AndAlso rowTab.Length <> 0 Then
                        Dim Reponse As DialogResult = AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()

                        Select Case Reponse
                            ' Question : un compte bnf existe déjà pour ces identification, pays marché, nom et adresse, le remplacer ?
                            Case DialogResult.Yes
                                If Not VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, CInt(objTableTemp.Rows(0)("ID_BENEF"))) Then
                                    ' Déjà d'un tag #VALIDER en rubrique pays du marché européen le <Date>
                                    AlerteAfficherMessage(8851, "", "", "")
                                    Return 3
                                End If
                                ' The existing record is locked for this user before its id is
                                ' adopted. If another user holds it, the save is abandoned.
                                If Not ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                                    ' Bloquage de element par autre utilisateur
                                    AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                                ' Chercher s'il y a des differences avec les beneficiaires des autres societes
                                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3
                                ' intIdBenef is replaced only after the market country test, the
                                ' lock and the confirmation all pass. Any failure returns 3 with
                                ' intIdBenef still -1.
                                intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                                Return 1
                            Case DialogResult.No
                                ' No is kept apart from cancel (3) so the caller can tell a
                                ' refusal to replace from an abandon.
                                Return 4
                            Case Else
                                Return 3
                        End Select
                    Else
                        ' objTableTemp has at least one row here, as checked above, and none of
                        ' its rows belongs to the selected company. The first row gives the
                        ' company named in the question.
                        Dim ligneVlnBenef As DataRow = objTableTemp.Rows(0)
                        Dim strNomsocieteExistante As String = "(inconnue)"
                        Dim SQLSoc As String
                        Dim objTableSoc As DataTable
                        ' Verfication des els
                        If ligneVlnBenef("SOC_CODE") IsNot DBNull.Value Then
                            SQLSoc = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & ligneVlnBenef("SOC_CODE").ToString() & ";"
                            objTableSoc = Nothing
                            objTableSoc = RecupererDonneesBase(SQLSoc, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                            If Not objTableSoc Is Nothing Then
                                If objTableSoc.Rows.Count <> 0 Then
                                    ' la Societe à laquelle appartient le benef existant
                                    strNomsocieteExistante = objTableSoc.Rows(0)("SOC_NOM")
                                End If
                            End If
                        End If
                        ' MsgBoxResult.Yes and DialogResult.Yes share the value 6, so comparing
                        ' the result with MsgBoxResult.Yes works.
                        Dim Reponse As MsgBoxResult
                        ' Question : ce bénéficiaire existe déjà pour la société <strNomsocieteExistante>. Voulez vous l'utiliser ?
                        Reponse = AlerteAfficherMessage(6512, strNomsocieteExistante, "", "")

                        If Reponse = MsgBoxResult.Yes Then
                            ' tester que le pays du marche du benef est toujours le meme avant de remplacer l'ancien id benef
                            If Not VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, CInt(objTableTemp.Rows(0)("ID_BENEF"))) Then
                                ' Déjà d'un tag #VALIDER en rubrique pays du marché européen le <Date>
                                AlerteAfficherMessage(8851, "", "", "")
                                Return 3
                            End If
                            If Not ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                                ' Bloquage de element par autre utilisateur
                                AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                            ' Chercher s'il y a des differences avec les beneficiaires des autres societes
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3
                            intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                            ' Set only on this path, where a beneficiary of another company is
                            ' reused and must also be attached to the selected company.
                            blnAjouterBenefASocieteSelectionnee = True
                            Return 1
                        Else
                            ' Code sortie 3 : l'enregistrement est abandonne
                            Return 3
                        End If

                    End If
                End If
            Else
                ' Code sortie 2 : l'enregistrement doit suivre la procedure pas de modif ni ajout
                ' sans poser de question car pas de donnees dans objTableTemp pour les sites autres que celui selectionne
                Return 2
            End If
        Else
            ' Code sortie 3 : les modifs ne sont pas enregistrees car problemes champs saisis
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If
        ' Reached only when editing and fields 0 to 8 are unchanged.
        Return 0
    End Function
    ''' <summary>
    ''' Test les modifications avant enregistrement
    ''' Les modifications éventuelles sont enregistrées
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerCompte() As Integer
        ' Without an account name there is no account to check, and 0 is returned before any
        ' comparison.
        If cbosCompte.Text = "" Then Return 0
        Dim intI As Integer
        Dim strIbanBban As String
        Dim strTri As String
        Dim strOrder As String
        Dim rowTab As DataRow()
        ' Test donnees entrees avec donnees d'origine
        strIbanBban = RecupererIbanBban.Trim
        ' si la modification n'a pas eu lieu à la création d'un compte bénéficiaire
        If intIdCompte <> -1 Then
            ' CType gives Nothing when no country is selected. VB string comparison treats Nothing
            ' as equal to "", so an empty original value does not count as a change.
            Dim DonneesTest As String() = {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtAdresse3.Text, CType(cboCodePays.SelectedValue, String), txtIdentification.Text, txtnumTelephone.Text, txtMail.Text, cbosCompte.Text, radBBAN.Checked, strIbanBban, cbosBanque.Text, CType(cboCodePaysBanque.SelectedValue, String), txtAdresseBanque1.Text, txtAdresseBanque2.Text, txtAdresseBanque3.Text, txtCodeBic.Text}
            ' Only account name, BBAN flag, IBAN or BBAN and bank name (9 to 12) are compared. A
            ' change limited to bank country, bank address or BIC does not reach this branch and
            ' ends with 0.
            For intI = 9 To 12
                If donnees(intI) <> DonneesTest(intI) Then
                    ' si pas créa par duplication de benef ou pas modif benef d une creation
                    If Not VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, strIbanBban, CInt(intIdCompte)) Then
                        AlerteAfficherMessage(8852, "", "", "")
                        Return 3
                    End If
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3
                    ' The duplicate IBAN check runs in IBAN mode only when the assembled value
                    ' differs from txtIban1 alone, and in BBAN mode only when a value was entered.
                    ' The same condition is repeated below and must stay identical in every
                    ' branch.
                    If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanBban <> "") Then
                        If Not VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) Then Return 3
                    End If
                    Return 1
                End If
            Next
        Else
            ' si objTableTemp contient des comptes
            If objTableTemp.Rows.Count <> 0 Then

                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3

                ' Chercher s'il ne faut pas dupliquer l'ancien compte d'un autre benef existant OU ajout d'un nouveau compte
                ' On stocke la valeur dans le champ compte (nom compte) car on teste avec le nom text de la comboAlphaNum
                ' Le code compte ne vaut -1.
                strTri = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                strOrder = "DOB_AGENCE"
                ' Accounts are matched by their name in DOB_AGENCE because a new account has no
                ' code yet (intIdCompte is -1). Single quotes in the name are doubled so the
                ' filter expression stays valid.
                rowTab = objTableTemp.Select(strTri, strOrder, DataViewRowState.CurrentRows)

                ' Chercher s'il ne faut pas dupliquer l'ancien compte d'un autre benef existant 
                If Not rowTab Is Nothing AndAlso rowTab.Length <> 0 Then
                    'le pays du marché du compte doit être le même que celui du benef dans la modif sur une autre
                    If Not VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, strIbanBban, CInt(rowTab(0)("DOB_CODE"))) Then
                        AlerteAfficherMessage(8852, "", "", "")
                        Return 3
                    Else
                        ' From here intIdCompte points to the existing account with the same name,
                        ' so the duplicate IBAN check and the save work on that account. Code 1
                        ' means an existing account is reused, while 2 below means a new account
                        ' is added.
                        intIdCompte = CInt(rowTab(0)("DOB_CODE"))
                        If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanBban <> "") Then
                            If VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) Then
                                Return 1
                            Else
                                Return 3
                            End If
                        End If

                        ' on ne va PAS DUPLIQUER l'ancien compte
                        Return 1
                    End If
                    ' on va ajouter ce nouveau compte
                Else
                    If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanBban <> "") Then
                        If VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) Then
                            Return 2
                        Else
                            Return 3
                        End If
                    End If
                    Return 2
                End If
            Else
                ' dans benef : objtabletemp = une ligne et c'est ajout
                ' dans compte : objtabletemp = une ou deux lignes avec une deux lignes avec la société à laquelle appartient le comtpe 
                ' chercher si deux lignes ou non

                If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanBban <> "") Then
                    If VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If
                End If
                ' With no matching rows, only the duplicate IBAN check applies before the account
                ' is added.
                Return 2
            End If
        End If
        ' Reached only when editing an account whose fields 9 to 12 are unchanged.
        Return 0
    End Function
    ''' <summary>
    ''' Test les modifications avant enregistrement
    ''' Les modifications éventuelles sont enregistrées
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TestEnregistrerGroupes() As Integer
        ' Groups are checked only with an account. No account name or no change in the groups
        ' gives 0, a refused confirmation gives 3, otherwise 1.
        If cbosCompte.Text = "" Then Return 0
        ' Renvoie true si modification non null
        If Not TestModificationChampsGroupes() Then Return 0
        ' Cas ou pas de numero de compte (donc création ou modif du benef sans compte associé)
        If objTableTemp IsNot Nothing Then
            ' A Nothing or empty table means no other rows share the record, so no confirmation is
            ' asked.
            If objTableTemp.Rows.Count <> 0 Then
                ' Création : pas de compte sur ce benef il ne faut pas dupliquer par rapport aux autres societes
                ' Modif : dans ce cas la il y a un seule compte 
                ' Renvoie dans les deux cas justes les les lignes des autres societes (pas la selectionnee)
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then Return 3
            End If
        End If
        Return 1
    End Function
    ''' <summary>
    ''' Permet de rafraichir les champs cadres beneficiaire et adresse de banque dans natureVirment
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MajCaractGroupeDansDataTable()
        ' With no group rows there is no focused row to write the reasons into.
        If DataTableGroupe.Rows.Count > 0 Then
            Dim objRow As DataRow
            objRow = GridViewGroupe.GetDataRow(GridViewGroupe.FocusedRowHandle)
            ' BeginEdit and EndEdit commit the four reasons as a single edit of the row.
            objRow.BeginEdit()
            objRow("BENEF_MOTIF1") = txtMotif1.Text
            objRow("BENEF_MOTIF2") = txtMotif2.Text
            objRow("BENEF_MOTIF3") = txtMotif3.Text
            objRow("BENEF_MOTIF4") = txtMotif4.Text
            objRow.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Permet de rafraichir les champs cadres beneficiaire et adresse de banque dans natureVirment
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MajCaractGroupeDansGroupbox()
        Dim objRow As DataRow
        If GridViewGroupe.RowCount > 0 Then
            objRow = GridViewGroupe.GetDataRow(GridViewGroupe.FocusedRowHandle)
            txtMotif1.Text = objRow("BENEF_MOTIF1")
            txtMotif2.Text = objRow("BENEF_MOTIF2")
            txtMotif3.Text = objRow("BENEF_MOTIF3")
            txtMotif4.Text = objRow("BENEF_MOTIF4")
        Else
            ' With no rows the reason fields are emptied so values from a previous group don't
            ' stay displayed.
            txtMotif1.ResetText()
            txtMotif2.ResetText()
            txtMotif3.ResetText()
            txtMotif4.ResetText()
        End If
    End Sub

#End Region

#Region "Evènements propres à la classe"
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter acts as Tab and moves focus to the next control.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then SendKeys.Send("{TAB}")

        ' Sauf si a execute si on appuie sur tabulation, ce qui empeche de naviguer dans les ctrl.
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Return Then
            ' Applicatif delta poste, evenement execute lorsque choix selectionne dans la combo
            If ActiveControl.GetType.BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = True
        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' CTRL + C
        If Asc(e.KeyChar) = 3 Then
            ' application delta poste, empeche que est cboLeave s'execute pendant CTRL + C
            If ActiveControl.GetType.BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = False
        End If
    End Sub
    Private Sub FormBeneficiaireInternational_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' intIdBenef -1 means a creation, so help opens on "#Creer"; any other value opens
        ' "#Modifier". Modules other than MT101 and VIRINT leave the help parameters unchanged.
        If intIdBenef = -1 Then
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                AideMajParametres(AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES, "#Creer", "")
            ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                AideMajParametres(AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES, "#Creer", "")
            End If
        Else
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                AideMajParametres(AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES, "#Modifier", "")
            ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                AideMajParametres(AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES, "#Modifier", "")
            End If
        End If
        ' actualise la side bar d'aide
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Private Sub FormBeneficiaireInternational_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 1er parametre fonctions set; 1 Monnaie/Montant, 2 CFONB, 3 Majuscule, 4 Date
        RepositoryItemTextEditCFONB.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        RepositoryItemComboBoxRepere.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        RepositoryItemComboBoxRepere.Mask.EditMask = setEditMask("CFONB+ESPACE", 10)
        RepositoryItemTextEditMontant.Mask.EditMask = setEditMaskMontant(10, 2)
        ' These lookups show the chosen item without a text box, so no free text can be typed.
        RepositoryItemLookUpEditDevise.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        RepositoryItemLookUpEditCodePaysBDF.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

        Dim objImageListeRecherche As New ImageList
        objImageListeRecherche.TransparentColor = Color.Transparent
        ' Reads images.resources from the application directory. The first image added becomes
        ' index 0 of the button.
        Dim resxMng As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", _
            My.Application.Info.DirectoryPath, Nothing)
        GeneralAjouterImage("toolbar_rechercher", resxMng, objImageListeRecherche)

        btnListeBanques.ImageList = objImageListeRecherche
        btnListeBanques.ImageIndex = 0

        ' Remplir la combo avec les données
        ' clear combo then select from table
        VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        ' clear combo then select from table
        VirementsInternationauxRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, cboCodePays, Nothing, Nothing, blnActiverEventCboSelectChanged, RepositoryItemLookUpEditCodePaysBDF, Nothing)
        ' clear liste if not empty then remplir liste
        VirementsInternationauxRemplirListeDevises(objTableDevises, Nothing, Nothing, False, RepositoryItemLookUpEditDevise, Nothing)
        ' clear combo then select from table
        VirementsInternationauxRemplirComboBanque(objTableCodesBanques, cbosBanque, blnActiverEventCboSelectChanged, True)
        ' Kept False while the load sets combo values from code. It is set back to True only after
        ' the original values are saved.
        blnActiverEventCboSelectChanged = False
        ' modif d'un benef
        If intIdBenef <> -1 Then

            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                Text = Traduire("Modification d'un bénéficiaire MT101")
            ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                Text = Traduire("Modification d'un bénéficiaire International")
            End If
            ' selctionner ligne
            cbosCodeBenef.SelectedValue = intIdBenef
            ' remplir données dans champs
            RemplirChampsBenef(cbosCodeBenef.SelectedValue)
            Afficher(GROUPE_DETAIL, BANQUE_DEFAUT)
            'groupe équivalent à case cochée et banque défaut
        Else
            ' ajout d'un benef
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
                Text = Traduire("Nouveau bénéficiaire MT101")
            ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                Text = Traduire("Nouveau bénéficiaire International")
            End If
            ' A new beneficiary starts with every combo unselected.
            cbosCodeBenef.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            cboCodePays.SelectedIndex = -1
            cboCodePaysBanque.SelectedIndex = -1
            cbosBanque.SelectedIndex = -1
            ' Creation des groupements par defaut 
            PreremplirDataGridGroupe()
            Afficher(GROUPE_DEFAUT, BANQUE_DEFAUT)
            'groupe équivalent à case décochée et banque non défaut

        End If
        'mettre dstbeneftemp dans objtabletemp nettoyer sont contenu en gradant le donnees d'origine dans variables globatles avec methode sauvegarder
        SauvegarderDonnees(False, False)
        ' Re-enabled only after SauvegarderDonnees, so the values kept as originals are the ones
        ' just loaded and the change tests compare against them.
        blnActiverEventCboSelectChanged = True
        ' permet d 'afficher les caracteristiques modifiées en cours dur la ligne ou cellule courante
        blnActiverEventCboLeave = False
        SelectionnerLigneOuCellule(0, "")
    End Sub
#End Region

End Class
#End Region
