' Saves the international beneficiary group form in two phases. Enregistrer first runs four checks
' (bank, beneficiary, account, group). Each returns a code: 0 means nothing to write, 1 modify, 2
' add, 3 abort. The writes run in the same order only when no check aborts. The checks compare the
' current control values with the form-level snapshot donnees, may prompt the user, and may switch
' intIdBanque, intIdBenef or intIdCompte to an existing record, so later writes target that
' record. objTableTemp is shared state: the bank and beneficiary presence tests receive it, and
' the account and group checks read it as the earlier checks left it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ComponentFactory.Krypton.Toolkit
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports SuiteEntreprise.Frames
Imports System.Windows.Forms
Imports System.Data

Partial Public Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Replaces the REPERE_BENEFICIAIRE row for the current account and the group key from the
    ''' first row of DataTableGroupe; any further rows of DataTableGroupe are ignored. Both deletes
    ''' run unconditionally and their results are not checked. Only the insert decides the result:
    ''' False when ExecuterRequete returns 0.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean
        Dim strChaineSql As String

        Dim intBenefAuto As Integer
        ' These periodic-transfer variables are Strings despite their prefixes because they carry
        ' the literal SQL text NULL. They are concatenated without quotes, so the columns receive
        ' a real NULL.
        Dim intBenefPeriodicite As String
        Dim dateBenefPremierVir As String
        Dim intBenefNbVir As String
        Dim dateBenefFinVir As String
        Dim intBenefTopDate As String


        'Suppression dans repère benef 
        strChaineSql = "DELETE * " & _
        " FROM REPERE_BENEFICIAIRE " & _
        " WHERE DOB_CODE = " & intIdCompte.ToString & _
        " AND BENEF_REPERE = '" & DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString.Replace("'", "''") & "';"
        ' Removes any existing row for this account and key so the insert below does not add a
        ' second one. Single quotes in the key are doubled, so a key A'B appears as 'A''B' in the
        ' statement.
        BaseDeDonnees.ExecuterRequete(strChaineSql, _
                        ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing)

        'On force l'id benef a -100 pour eviter que ce soit celui d'un veritable benef 
        strChaineSql = "DELETE * " & _
          " FROM REPERE_BENEFICIAIRE " & _
          " WHERE ID_BENEF = -100 " & _
          " AND BENEF_REPERE = '" & DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString.Replace("'", "''") & "';"
        ' Also clears rows stored under the placeholder beneficiary id -100 for the same key,
        ' whatever their account.
        BaseDeDonnees.ExecuterRequete(strChaineSql, _
                            ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing)


        'Initialisation 
        intBenefAuto = 0
        ' With these values BENEF_AUTO is written as 0 and the five scheduling columns as NULL.
        intBenefPeriodicite = "NULL"
        dateBenefPremierVir = "NULL"
        intBenefNbVir = "NULL"
        dateBenefFinVir = "NULL"
        intBenefTopDate = "NULL"

        strChaineSql = ""
        ' Text columns are quoted with doubled quotes, and the amount goes through
        ' TransformerMontant with two decimals. BENEF_NBDECIMALE passes through CInt: "2" is
        ' written as 2, while an empty or non-numeric value throws InvalidCastException before the
        ' insert runs, after the deletes above have already executed. The last three columns take
        ' gstrCodeEco and the fixed texts '14' and '0'.
        strChaineSql = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE," & _
                       " BENEF_MONTANT, BENEF_DEVISE, BENEF_NBDECIMALE, BENEF_REF_OPE," & _
                       " BENEF_CODEPAYS_BDF, BENEF_MOTIF1, BENEF_MOTIF2, BENEF_MOTIF3, BENEF_MOTIF4," & _
                       " BENEF_AUTO, BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG ) VALUES ( '" & _
                               intIdBenef.ToString & _
                               "', '" & intIdCompte.ToString & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString.Replace("'", "''") & _
                               "', " & TransformerMontant(DataTableGroupe.Rows(0).Item("BENEF_MONTANT").ToString, False, 2) & _
                               ", '" & DataTableGroupe.Rows(0).Item("BENEF_DEVISE").ToString.Replace("'", "''") & _
                               "', " & CInt(DataTableGroupe.Rows(0).Item("BENEF_NBDECIMALE").ToString).ToString & _
                               ", '" & DataTableGroupe.Rows(0).Item("BENEF_REF_OPE").ToString.Replace("'", "''") & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF").ToString.Replace("'", "''") & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_MOTIF1").ToString.Replace("'", "''") & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_MOTIF2").ToString.Replace("'", "''") & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_MOTIF3").ToString.Replace("'", "''") & _
                               "', '" & DataTableGroupe.Rows(0).Item("BENEF_MOTIF4").ToString.Replace("'", "''") & _
                               "', " & intBenefAuto & _
                               ", " & intBenefPeriodicite & _
                               ", " & dateBenefPremierVir & _
                               ", " & intBenefNbVir & _
                               ", " & dateBenefFinVir & _
                               ", " & intBenefTopDate & _
                               ", '" & gstrCodeEco.Replace("'", "''") & _
                               "', '14', '0' );"

        ' A return of 0 from ExecuterRequete is the only failure signal checked; any other value
        ' counts as success.
        If BaseDeDonnees.ExecuterRequete(strChaineSql, _
                        ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs all four Test* checks before any write, so an abort (3) in any check leaves the
    ''' database untouched by this method. Exit Function leaves the return value at its default
    ''' False. The caller therefore gets True only when every performed write succeeded.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnOk As Boolean = True

        Dim intResultatEnregistrerBanque As Integer
        Dim intResultatEnregistrerBeneficiaire As Integer
        Dim intResultatEnregistrerCompte As Integer
        Dim intResultatEnregistrerGroupes As Integer

        'Sauvegarde Ids selectionnés en cas de problème a l'enregistrement, 
        'en cas de message "c'est la premiere fois que vous enregistrez ceci, voulez-vous enregistrer ?" = non 
        'on replace les Id qui ont changé 
        'Car sinon si l'utilisateur choisi de sortir il risque de se retrouver avec les mauvais Ids 
        Dim intResultatIdSelectionneCompte As Integer = intIdCompte
        Dim intResultatIdSelectionneBenef As Integer = intIdBenef
        Dim intResultatIdSelectionneBanque As Integer = intIdBanque

        'Mise a zero du flag bool de pose de question ( question une seule fois dans tout l'enregistrement ) 
        blnPoserQuestion = True

        'La question est posée plusieurs fois lors de l'enregistrement, donc il faut que l'enregistrement de la banque se fasse avant l'eventuelle question de modification, 
        'sinon erreur, nouvelle banque avec un <null> 
        intResultatEnregistrerBanque = TestEnregistrerBanque()
        ' The bank check only reassigns intIdBanque, so that id alone is restored here. From the
        ' beneficiary check on, all three ids are restored, because an earlier check may already
        ' have switched one of them.
        If intResultatEnregistrerBanque = 3 Then
            'On remet l'ancien Id si sortie "annulée" 
            intIdBanque = intResultatIdSelectionneBanque
            Exit Function
        End If
        ' TestEnregistrerBeneficiaire can also return 4, when the user answers No for a
        ' beneficiary that already exists for the selected company. Code 4 matches neither write
        ' branch below, so nothing is written for the beneficiary, but the account and group steps
        ' still run with the adopted intIdBenef.
        intResultatEnregistrerBeneficiaire = TestEnregistrerBeneficiaire()
        If intResultatEnregistrerBeneficiaire = 3 Then
            'On remet l'ancien Id si sortie "annulée" 
            intIdCompte = intResultatIdSelectionneCompte
            intIdBenef = intResultatIdSelectionneBenef
            intIdBanque = intResultatIdSelectionneBanque
            Exit Function
        End If
        intResultatEnregistrerCompte = TestEnregistrerCompte()
        If intResultatEnregistrerCompte = 3 Then
            'On remet l'ancien Id si sortie "annulée" 
            intIdCompte = intResultatIdSelectionneCompte
            intIdBenef = intResultatIdSelectionneBenef
            intIdBanque = intResultatIdSelectionneBanque
            Exit Function
        End If

        'Pour le groupe 
        intResultatEnregistrerGroupes = TestEnregistrerGroupes()
        ' TestEnregistrerGroupes returns only 1 or 3, so once this test passes the group row is
        ' always rewritten.
        If intResultatEnregistrerGroupes = 3 Then
            'On remet l'ancien Id si sortie "annulée" 
            intIdCompte = intResultatIdSelectionneCompte
            intIdBenef = intResultatIdSelectionneBenef
            intIdBanque = intResultatIdSelectionneBanque
            Exit Function
        End If

        'Enregistrement de la Banque 
        If intResultatEnregistrerBanque = 1 Then
            ' A check result of 0 skips its write and leaves blnOk at the value from the previous
            ' step.
            blnOk = ModifierBanque()
        ElseIf intResultatEnregistrerBanque = 2 Then
            blnOk = AjouterBanque()
        End If

        If blnOk = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Exit Function
        End If

        'Enregistrement du beneficiaire 
        If intResultatEnregistrerBeneficiaire = 1 Then
            blnOk = ModifierBeneficiaire()
        ElseIf intResultatEnregistrerBeneficiaire = 2 Then
            blnOk = AjouterBeneficiaire()
        End If

        If blnOk = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Exit Function
        End If
        ' This flag is set by TestEnregistrerBeneficiaire when a beneficiary stored for another
        ' company is adopted; the company link is then added after the beneficiary write.
        If blnAjouterBenefASocieteSelectionnee = True Then
            blnOk = AjouterSocieteBenef()
        End If

        If blnOk = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Exit Function
        End If

        'Enregistrement du compte 
        If intResultatEnregistrerCompte = 1 Then
            blnOk = ModifierCompte()
        ElseIf intResultatEnregistrerCompte = 2 Then
            blnOk = AjouterCompte()
        End If

        If blnOk = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Exit Function
        End If

        'Enregistrement groupe 
        If intResultatEnregistrerGroupes = 1 Then
            blnOk = EnregistrerGroupes()
        End If

        If blnOk = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Exit Function
        End If
        ' Reached only when every write step returned True, so this assigns True.
        Enregistrer = blnOk
    End Function

    ''' <summary>
    ''' Classifies the bank entry. It returns 0 when the bank box is empty or no bank field changed,
    ''' 1 to update a selected or adopted bank, 2 when the presence test finds no row, and 3 on
    ''' refusal or a failed check. Only the bank slots 12 to 17 of the snapshot are compared.
    ''' </summary>
    Private Function TestEnregistrerBanque() As Integer
        'La banque aura un Id dans la liste de choix d'une banque

        'Test si c'est nouvelle banque : 0=aucune banque rentree 1= Modification dans banque existante. 2= Ajout d'une banque dans table 
        Dim blnError As Boolean
        Dim strIbanBban As String
        Dim strDonnees(17) As String
        Dim intResultatQuestionPoseeByValue As DialogResult

        'Test si rien n'a été entré dans la banque 
        If cbosBanque.Text = "" Then
            Return 0
        End If

        ' A False result is treated as failure (message 8124, abort). Otherwise, no rows in
        ' objTableTemp means a new bank. With rows, a selected bank (intIdBanque not -1) is
        ' handled as an edit; with no bank selected, the first row is offered for adoption.
        blnError = VirementsInternationaux.VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text)

        If blnError = True Then
            'l'id de la banque récupéré ci dessous sera différent de celui du SplashForm, séléction banque 

            'Si modification banque 
            If objTableTemp.Rows.Count <> 0 Then

                'Verification modification 
                If intIdBanque <> -1 Then
                    strIbanBban = RecupererIbanBban.Trim

                    ' All 18 slots mirror the layout of donnees so the indices line up. Slot 10
                    ' stores radBBAN.Checked converted to "True" or "False", so donnees(10) must
                    ' hold the same text for equal values to compare equal.
                    strDonnees(0) = cbosCodeBenef.Text
                    strDonnees(1) = txtRaisonSociale.Text
                    strDonnees(2) = txtAdresse1.Text
                    strDonnees(3) = txtAdresse2.Text
                    strDonnees(4) = txtAdresse3.Text
                    strDonnees(5) = cboCodePays.SelectedValue
                    strDonnees(6) = txtIdentification.Text
                    strDonnees(7) = txtnumTelephone.Text
                    strDonnees(8) = txtMail.Text
                    strDonnees(9) = cbosCompte.Text
                    strDonnees(10) = radBBAN.Checked
                    strDonnees(11) = strIbanBban
                    strDonnees(12) = cbosBanque.Text
                    strDonnees(13) = cboCodePaysBanque.SelectedValue
                    strDonnees(14) = txtAdresseBanque1.Text
                    strDonnees(15) = txtAdresseBanque2.Text
                    strDonnees(16) = txtAdresseBanque3.Text
                    strDonnees(17) = txtCodeBic.Text

                    Dim i As Integer
                    'donnees est variable global dans form unique, frmVirmentInternational 1 =VE 2 = BE 

                    i = 0
                    ' The first differing field triggers question 6503. Yes and No both return,
                    ' while any other answer continues the loop with the next field. When no field
                    ' differs, the method returns 0.
                    For i = 12 To 17
                        If donnees(i) <> strDonnees(i) Then
                            intResultatQuestionPoseeByValue = Alerte1.AlerteAfficherMessage(6503, "", "", "")
                            'Forcer le rafraichissement de la fenêtre proprement 
                            Me.Refresh()
                            Select Case intResultatQuestionPoseeByValue
                                Case DialogResult.Yes
                                    'Si on a modifié un champ par en moins, primo le Code Bic , un autre benef doit pouvoir avoir le nom de la banque mais pas le code Bic ! sufixe et prefixe 
                                    If (donnees(13) <> strDonnees(13)) OrElse (donnees(17) <> strDonnees(17)) Then
                                        If Virements_Europeen.VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, intIdBanque) = 0 Then
                                            Alerte1.AlerteAfficherMessage(8850, "", "", "")
                                            Return 3
                                        End If
                                    End If
                                    ' The change is accepted as a modification only when
                                    ' ConnexionVerouiller returns True; otherwise message 8835 is
                                    ' shown and 3 returned.
                                    If ConnexionVerouiller(gintIdUtilisateur, intIdBanque, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) = True Then
                                        Return 1
                                    Else
                                        Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                        Return 3
                                    End If
                                Case DialogResult.No
                                    Return 3
                            End Select
                        End If
                    Next i

                    Return 0
                Else 'Si ajout banque 
                    'nouvelle banque 
                    intResultatQuestionPoseeByValue = Alerte1.AlerteAfficherMessage(6503, "", "", "")
                    ' No bank is selected but rows exist. On Yes, the first row's ID_BANQUE is
                    ' validated, passed to ConnexionVerouiller and adopted as intIdBanque, turning
                    ' the entry into a modification (1) instead of an insert. No aborts; any other
                    ' answer falls through to the final 0.
                    Select Case intResultatQuestionPoseeByValue
                        Case DialogResult.Yes
                            If Virements_Europeen.VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, objTableTemp.Rows(0).Item("ID_BANQUE")) = 0 Then
                                Alerte1.AlerteAfficherMessage(8850, "", "", "")
                                Return 3
                            ElseIf ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_BANQUE"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) = True Then
                                intIdBanque = objTableTemp.Rows(0).Item("ID_BANQUE")
                                Return 1
                            Else
                                Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                Return 3
                            End If
                        Case DialogResult.No
                            Return 3
                    End Select
                End If
            Else
                ' The presence test found no row, so Enregistrer will call AjouterBanque.
                Return 2
            End If
        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Classifies the beneficiary entry. It returns 0 when nothing in slots 0 to 8 changed, 1 to
    ''' update a selected or adopted beneficiary, 2 when no row is found, 3 on refusal or a failed
    ''' check, and 4 when the company's existing beneficiary is reused without modification.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        'Test si c'est nouveau beneficiaire : 0=aucun beneficiaire rentré 1= Modification dans beneficiaire existant. 2= Ajout d'un beneficiaire dans table ou beneficiaire existant mais pas associé a la societe 
        Dim blnError As Boolean
        Dim strIbanBban As String
        Dim strDonnees(17) As String
        Dim intResultatQuestionPoseeByValue As DialogResult
        Dim rowSelectItems() As DataRow

        ' As for the bank, a False result shows message 8124 and aborts.
        blnError = VirementsInternationaux.VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text)

        If blnError = True Then

            If objTableTemp.Rows.Count <> 0 Then

                'Modification 
                If intIdBenef <> -1 Then
                    strIbanBban = RecupererIbanBban.Trim

                    strDonnees(0) = cbosCodeBenef.Text
                    strDonnees(1) = txtRaisonSociale.Text
                    strDonnees(2) = txtAdresse1.Text
                    strDonnees(3) = txtAdresse2.Text
                    strDonnees(4) = txtAdresse3.Text
                    strDonnees(5) = cboCodePays.SelectedValue
                    strDonnees(6) = txtIdentification.Text
                    strDonnees(7) = txtnumTelephone.Text
                    strDonnees(8) = txtMail.Text
                    strDonnees(9) = cbosCompte.Text
                    strDonnees(10) = radBBAN.Checked
                    strDonnees(11) = strIbanBban
                    strDonnees(12) = cbosBanque.Text
                    strDonnees(13) = cboCodePaysBanque.SelectedValue
                    strDonnees(14) = txtAdresseBanque1.Text
                    strDonnees(15) = txtAdresseBanque2.Text
                    strDonnees(16) = txtAdresseBanque3.Text
                    strDonnees(17) = txtCodeBic.Text

                    Dim i As Integer
                    'donnees est variable global dans form unique, frmVirmentInternational 1 =VE 2 = BE 

                    i = 0
                    ' The first difference among the nine beneficiary fields leads to a return of
                    ' 1 once the checks pass. If none differ, control leaves the If blocks and
                    ' reaches the final Return 0.
                    For i = 0 To 8
                        If donnees(i) <> strDonnees(i) Then
                            'Si modification pays exit 
                            If donnees(5) <> strDonnees(5) Then
                                ' A country change (slot 5) must first pass this test for the
                                ' current beneficiary; a 0 result aborts with message 8851.
                                If Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, intIdBenef) = 0 Then
                                    Alerte1.AlerteAfficherMessage(8851, "", "", "")
                                    Return 3
                                End If
                            End If

                            ' Uses the shared blnPoserQuestion flag that Enregistrer set; a False
                            ' result refuses the edit with 3.
                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                Return 3
                            End If

                            Return 1
                        End If
                    Next i

                Else 'Si ajout benef 

                    'test si bénéficiaire existe pour la société 
                    'FILTRE BENEF POUR SOCIETE 
                    Dim strChaineFiltre As String
                    Dim strChaineTri As String
                    ' Keeps only rows whose SOC_CODE equals the selected company; for example,
                    ' gintSocieteSelectionne 5 gives the filter SOC_CODE = 5.
                    strChaineFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    strChaineTri = "SOC_CODE ASC"
                    rowSelectItems = objTableTemp.Select(strChaineFiltre, strChaineTri, DataViewRowState.CurrentRows)


                    ' Rows exist for this company. On Yes, the beneficiary is validated, passed to
                    ' ConnexionVerouiller, confirmed and adopted for modification (1). On No, its
                    ' id is adopted and 4 returned. Any other answer aborts.
                    If rowSelectItems Is Nothing = False And rowSelectItems.Length <> 0 Then
                        'mon Tables benef existe deja pour la sociétés 
                        intResultatQuestionPoseeByValue = Alerte1.AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()

                        Select Case intResultatQuestionPoseeByValue
                            Case DialogResult.Yes
                                'vérifier la connexion 
                                If Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, objTableTemp.Rows(0).Item("ID_BENEF")) = 0 Then
                                    Alerte1.AlerteAfficherMessage(8851, "", "", "")
                                    Return 3
                                ElseIf ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1) = False Then
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If

                                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                    Return 3
                                End If

                                ' The Yes branch adopts ID_BENEF from the first row of the whole
                                ' table, whereas the No branch below takes it from the first
                                ' filtered row.
                                intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")
                                Return 1

                            Case DialogResult.No
                                ' Returning 4 makes Enregistrer skip the beneficiary write while
                                ' the account and group steps use this id.
                                intIdBenef = rowSelectItems(0).Item("ID_BENEF")
                                Return 4

                            Case Else
                                Return 3
                        End Select
                    Else

                        ' The beneficiary exists but not for the selected company. The first row's
                        ' company name is fetched from SOCIETE for the prompt. It falls back to
                        ' "(inconnue)" when SOC_CODE is DBNull or the query returns no row.
                        Dim r As DataRow = objTableTemp.Rows.Item(0)
                        Dim str As String = "(inconnue)"

                        If r.Item("SOC_CODE") IsNot DBNull.Value Then
                            Dim strRequete As String = "SELECT SOC_NOM" & _
                                 " from SOCIETE" & _
                                 " WHERE SOC_CODE = " & r.Item("SOC_CODE").ToString & ";"

                            Dim dt As DataTable = Nothing
                            dt = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

                            If dt IsNot Nothing AndAlso dt.Rows.Count <> 0 Then
                                str = CStr(dt.Rows(0).Item("SOC_NOM"))
                            End If
                        End If
                        ' On Yes, the beneficiary is validated and adopted as in the branch above,
                        ' and blnAjouterBenefASocieteSelectionnee is set so Enregistrer also calls
                        ' AjouterSocieteBenef. Any other answer returns 3.
                        Dim mr As MsgBoxResult = Alerte1.AlerteAfficherMessage(6512, str, "", "")
                        If mr = MsgBoxResult.Yes Then
                            If Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(cboCodePays.SelectedValue, objTableTemp.Rows(0).Item("ID_BENEF")) = 0 Then
                                Alerte1.AlerteAfficherMessage(8851, "", "", "")
                                Return 3
                            ElseIf ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0).Item("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1) = False Then
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If

                            If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                Return 3
                            End If

                            intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")
                            blnAjouterBenefASocieteSelectionnee = True
                            Return 1
                        Else
                            'L'utilisateur a dit non donc ne pas modifier 
                            Return 3
                        End If
                    End If
                End If
            Else
                ' No matching row, so Enregistrer will call AjouterBeneficiaire.
                Return 2
            End If
        Else
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Classifies the account entry. For a selected account it compares slots 9 to 12 (account,
    ''' BBAN flag, IBAN/BBAN value, bank name). Without one, it either adopts an account found in
    ''' objTableTemp (1) or adds one (2). No presence test runs here, so objTableTemp is the table
    ''' the earlier checks left.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        'Test si c'est nouveau compte : 0=aucun compte rentré 1= Modification dans compte existant 2= Ajout d'un compte dans table 

        Dim strIbanBban As String

        Dim strDonnees(17) As String

        Dim rowSelectItems() As DataRow

        'Verification modification sur compte deja existant 
        strIbanBban = RecupererIbanBban.Trim

        'test si compte deja existant de facon globale 

        If intIdCompte <> -1 Then

            strDonnees(0) = cbosCodeBenef.Text
            strDonnees(1) = txtRaisonSociale.Text
            strDonnees(2) = txtAdresse1.Text
            strDonnees(3) = txtAdresse2.Text
            strDonnees(4) = txtAdresse3.Text
            strDonnees(5) = cboCodePays.SelectedValue
            strDonnees(6) = txtIdentification.Text
            strDonnees(7) = txtnumTelephone.Text
            strDonnees(8) = txtMail.Text
            strDonnees(9) = cbosCompte.Text
            strDonnees(10) = radBBAN.Checked
            strDonnees(11) = strIbanBban
            strDonnees(12) = cbosBanque.Text
            strDonnees(13) = cboCodePaysBanque.SelectedValue
            strDonnees(14) = txtAdresseBanque1.Text
            strDonnees(15) = txtAdresseBanque2.Text
            strDonnees(16) = txtAdresseBanque3.Text
            strDonnees(17) = txtCodeBic.Text

            Dim i As Integer
            'donnees est variable global dans form unique, frmVirmentInternational 1 =VE 2 = BE 

            i = 0
            ' strIbanBban is RecupererIbanBban trimmed once. The same value feeds this comparison,
            ' the account validation and the duplicate check.
            For i = 9 To 12
                If donnees(i) <> strDonnees(i) Then

                    ' Any change must pass this validation for the current account; a 0 result
                    ' aborts with message 8852. The multi-company confirmation comes next.
                    If Virements_Europeen.VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, strIbanBban, intIdCompte) = 0 Then
                        Alerte1.AlerteAfficherMessage(8852, "", "", "")
                        Return 3
                    End If
                    If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                        Return 3
                    End If

                    'Vérification du doublon SEULEMENT 
                    If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And Not strIbanBban = "") Then
                        ' The duplicate check runs when IBAN is selected and the assembled value
                        ' differs from txtIban1.Text, or when IBAN is not selected and the value
                        ' is non-empty. A False result aborts; otherwise the code returned is the
                        ' same as when the check is skipped.
                        If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) = False Then
                            Return 3
                        Else
                            Return 1
                        End If
                    End If

                    Return 1
                End If
            Next i

            Return 0
        Else

            ' With rows in objTableTemp, the typed account is looked up among them by DOB_AGENCE
            ' before deciding. With no rows, the account is added (2) after the same duplicate
            ' rule.
            If objTableTemp.Rows.Count <> 0 Then

                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                    Return 3
                End If

                'Test si compte deja rentré pour le beneficiaire 
                Dim strChaineFiltre As String
                Dim strChaineTri As String
                ' Quotes in the account text are doubled for the filter, so A'1 becomes DOB_AGENCE
                ' = 'A''1'.
                strChaineFiltre = "DOB_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                strChaineTri = "DOB_AGENCE"


                rowSelectItems = objTableTemp.Select(strChaineFiltre, strChaineTri, DataViewRowState.CurrentRows)


                If rowSelectItems Is Nothing = False And rowSelectItems.Length <> 0 Then

                    If Virements_Europeen.VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, cboCodePaysBanque.SelectedValue, txtCodeBic.Text, strIbanBban, rowSelectItems(0).Item("DOB_CODE")) = 0 Then
                        Alerte1.AlerteAfficherMessage(8852, "", "", "")
                        Return 3
                    End If

                    ' The matched account is adopted, so Enregistrer calls ModifierCompte on that
                    ' DOB_CODE instead of inserting another account.
                    intIdCompte = rowSelectItems(0).Item("DOB_CODE")

                    'Vérification du doublon SEULEMENT 
                    If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And Not strIbanBban = "") Then
                        ' Same duplicate rule as above; a passing check keeps the modification
                        ' code 1.
                        If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) = False Then
                            Return 3
                        Else
                            Return 1
                        End If
                    End If

                    Return 1

                Else 'Si le compte est nouveau 

                    'Utilisation de la même fonction que pour le nouveau compte d'un nouveau benef 
                    If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And Not strIbanBban = "") Then
                        ' The typed account was not found among the rows, so a passing duplicate
                        ' check yields 2 and Enregistrer calls AjouterCompte.
                        If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) = False Then
                            Return 3
                        Else
                            Return 2
                        End If
                    End If

                    Return 2

                End If

            Else

                'Vérification du doublon SEULEMENT 
                If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And Not strIbanBban = "") Then
                    ' Same duplicate rule for a new account when objTableTemp is empty.
                    If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIbanBban, intIdCompte) = False Then
                        Return 3
                    Else
                        Return 2
                    End If
                End If

                Return 2
            End If
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Returns 1 unless objTableTemp has rows and GeneralConfirmerModifSiPlusieursSocietes returns
    ''' False, which gives 3. The table is read as the earlier checks left it.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        'Pour le groupe 

        'Utilisation en modification si plusieurs sociétés 
        If objTableTemp Is Nothing = False Then
            If objTableTemp.Rows.Count <> 0 Then
                If GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                    Return 3
                End If
            End If
        End If
        Return 1
    End Function

    ''' <summary>
    ''' Enter moves focus to the next control by sending a Tab keystroke.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Return OrElse e.KeyCode = Keys.Return Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        ' For any other key, the flag is set when the active control's direct base type is named
        ' ComboBox; deeper-derived combo classes do not match.
        If e.KeyCode <> Keys.Return AndAlso e.KeyCode <> Keys.Return AndAlso Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then blnActiverEventCboLeave = True
    End Sub

    Private Sub Form_KeyPress( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' KeyDown fires before KeyPress. For a keystroke producing character code 3 (the value of
        ' Keys.Cancel) in such a combo, the flag set in KeyDown is cleared again here.
        If Asc(e.KeyChar) = Keys.Cancel AndAlso _
            Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
            blnActiverEventCboLeave = False
        End If

    End Sub

    Private Sub FormBeneficiaireInternationalGroupe_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' Id -1 selects the "#AjouterBenef" anchor and any other id "#ModifierBenef". The topic
        ' depends on the active module; for modules other than MT101 and VIRINT the help
        ' parameters stay as they were.
        If intIdBenef = -1 Then 'si ajout 
            Select Case gstrModuleSelectionne
                Case ModuleMT101.ValeurModule
                    Aide.AideMajParametres(ModuleMT101.MT101_BENEFICIAIRES, "#AjouterBenef", "")

                Case ModuleVIRINT.ValeurModule
                    Aide.AideMajParametres(ModuleVIRINT.VIRINT_GROUPE_BENEF, "#AjouterBenef", "")

            End Select
        Else 'si modification 
            Select Case gstrModuleSelectionne
                Case ModuleMT101.ValeurModule
                    Aide.AideMajParametres(ModuleMT101.MT101_BENEFICIAIRES, "#ModifierBenef", "")

                Case ModuleVIRINT.ValeurModule
                    Aide.AideMajParametres(ModuleVIRINT.VIRINT_GROUPE_BENEF, "#ModifierBenef", "")

            End Select
        End If
        ' Forwards the request to the main form's handler after the parameters are updated.
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

End Class
