' Saves the beneficiary form's bank, beneficiary, account and transfer groups to the database in
' two phases. Enregistrer first calls the four TestEnregistrer functions, which return 0 for
' nothing to save, 1 for update, 2 for insert, 3 for abort and, for the beneficiary only, 4 for
' stop without saving. It then runs the matching Modifier/Ajouter/Enregistrer writers in a fixed
' order. The test functions share state through the form fields: the id fields intIdBanque,
' intIdBenef and intIdCompte, the lookup table objTableTemp, and the reference array donnees that
' the typed values are compared against. They may adopt an existing record's id, and Enregistrer
' restores the saved ids when any test aborts.
#Region "Imports"
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules
Imports TurboDLL.General

#End Region

Partial Public Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rewrites the current account row, matched on both intIdBenef and intIdCompte, so Enregistrer
    ''' must have settled the beneficiary and bank ids before calling it. An ExecuterRequete result
    ''' of 0 is treated as failure.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strReq As String
        Dim strIban As String

        ' The IBAN is typed in nine boxes and stored as their plain concatenation, with no
        ' separators. The same concatenation is rebuilt in each test function so comparisons match
        ' what is written here.
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' Each quote in user text is doubled so that it stays inside the SQL string literal.
        ' DOB_TYPE is always written as '1', and the bank link comes from intIdBanque, which
        ' AjouterBanque may just have set.
        strReq = "UPDATE DOMICILIATION_BENEFICIAIRE " & _
                "SET DOB_IBAN='" & Replace(strIban, "'", "''") & "', " & _
                "DOB_TYPE='1', " & _
                "ID_BANQUE=" & intIdBanque & ", " & _
                "DOB_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' " & _
                "WHERE ID_BENEF=" & intIdBenef & " " & _
                "AND DOB_CODE=" & intIdCompte & ";"

        ' ExecuterRequete is called with the same arguments in every write of this file; only a
        ' result of 0 counts as an error.
        If ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Inserts a new bank row from the bank fields, then reads its id back into intIdBanque so that
    ''' the later account write links to it.
    ''' </summary>
    Private Function AjouterBanque() As Boolean
        Dim strReq As String
        Dim strReq2 As String

        ' The country code goes through TransformeCStr on the combo's SelectedValue, which may not
        ' be a string; every free-text field has its quotes doubled.
        strReq = "INSERT INTO BANQUE " & _
                "( BQE_CODEPAYS, BQE_NOM, BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) " & _
                "VALUES ( '" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                "'" & Replace(cbosBanque.Text, "'", "''") & "', " & _
                "'" & Replace(txtAdresseBanque1.Text, "'", "''") & "', " & _
                "'" & Replace(txtAdresseBanque2.Text, "'", "''") & "', " & _
                "'" & Replace(txtAdresseBanque3.Text, "'", "''") & "', " & _
                "'" & Replace(txtCodeBic.Text, "'", "''") & "' );"

        If ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        'on récupère le dernier numero de  banque créé et l'identifiant
        strReq2 = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(cbosBanque.Text, "'", "''") & "' ORDER BY ID_BANQUE DESC;"
        ' objTableTemp is reused here as scratch storage. This runs only after all the test
        ' functions, so their reads of that table are already done.
        objTableTemp = Nothing
        ' Rows come back in descending id order, so the first row is the newest bank with this
        ' name. For example, if ids 12 and 40 both carry the typed name, 40 is taken.
        objTableTemp = RecupererDonneesBase(strReq2, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A null table or one with no rows means the inserted bank could not be found again, and
        ' the caller shows error 8124.
        If objTableTemp Is Nothing Then
            'pb de données à la base
            Return False
        End If

        If objTableTemp.Rows.Count = 0 Then
            'pb de données à la base
            Return False
        End If

        ' This overwrites intIdBanque; if a later step aborts, Enregistrer does not roll it back,
        ' because the writes have already begun.
        intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))

        Return True
    End Function

    ''' <summary>
    ''' Overwrites every bank column of the row whose id is intIdBanque. That id was either known
    ''' when the form was loaded or adopted by TestEnregistrerBanque.
    ''' </summary>
    Private Function ModifierBanque() As Boolean
        Dim strReq As String

        strReq = "UPDATE BANQUE " & _
                 "SET BQE_CODEPAYS='" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
                 "BQE_NOM='" & Replace(cbosBanque.Text, "'", "''") & "', " & _
                 "BQE_AD1='" & Replace(txtAdresseBanque1.Text, "'", "''") & "', " & _
                 "BQE_AD2='" & Replace(txtAdresseBanque2.Text, "'", "''") & "', " & _
                 "BQE_AD3='" & Replace(txtAdresseBanque3.Text, "'", "''") & "', " & _
                 "BQE_BIC='" & Replace(txtCodeBic.Text, "'", "''") & "' " & _
                 "WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        If ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Replaces all group rows of the current account with the rows of DataTableGroupe; group
    ''' values come from the grid rows, which MajCaractGroupeDansDataTable keeps in step with the
    ''' motif boxes.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean
        Dim objRowGroupe As DataRow
        Dim strReq As String
        Dim intAuto As Integer
        Dim strPeriodicite As String
        Dim strPremierVir As String
        Dim strNbVir As String
        Dim strFinVir As String
        Dim strTopDate As String

        ' Every existing group row of the account is deleted first, so an empty grid ends with no
        ' groups saved for it.
        strReq = "DELETE * FROM REPERE_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte & ";"
        ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

        ' No rows means the delete alone is the whole save, reported as success.
        If DataTableGroupe.Rows.Count = 0 Then
            Return True
        End If

        ' Automatic-transfer scheduling is not set from this form: auto is 0 and the five schedule
        ' columns get the bare SQL keyword NULL, unquoted.
        intAuto = 0
        strPeriodicite = "NULL"
        strPremierVir = "NULL"
        strNbVir = "NULL"
        strFinVir = "NULL"
        strTopDate = "NULL"

        ' One insert is made per grid row. The first insert that returns 0 stops the loop and
        ' returns False, and rows already inserted stay in place.
        For Each objRowGroupe In DataTableGroupe.Rows
            ' Before each insert, rows with the same group name and ID_BENEF -100 are removed, and
            ' only those; rows of other beneficiaries are untouched.
            strReq = "DELETE *  FROM REPERE_BENEFICIAIRE  WHERE ID_BENEF = -100  AND BENEF_REPERE = '" & Replace(objRowGroupe.Item("BENEF_REPERE").ToString, "'", "''") & "';"
            ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

            ' Currency is fixed to EUR with 2 decimals, and the amount goes through
            ' TransformerMontant with 2 decimals. The last three columns get gstrCodeEco and the
            ' constants '14' and '0'.
            strReq = "INSERT INTO REPERE_BENEFICIAIRE " & _
                    "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, " & _
                    "BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_CODEPAYS_BDF, BENEF_MOTIF1, " & _
                    "BENEF_MOTIF2, BENEF_MOTIF3, BENEF_MOTIF4, BENEF_AUTO, " & _
                    "BENEF_PERIODICITE, BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, " & _
                    "BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG ) " & _
                    "VALUES ( '" & intIdBenef & "', " & _
                    "'" & intIdCompte & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_REPERE").ToString, "'", "''") & "', " & _
                    TransformerMontant(objRowGroupe.Item("BENEF_MONTANT").ToString, False, 2) & ", " & _
                    "'EUR', " & _
                    "2, " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_REF_OPE").ToString, "'", "''") & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_CODEPAYS_BDF").ToString, "'", "''") & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_MOTIF1").ToString, "'", "''") & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_MOTIF2").ToString, "'", "''") & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_MOTIF3").ToString, "'", "''") & "', " & _
                    "'" & Replace(objRowGroupe.Item("BENEF_MOTIF4").ToString, "'", "''") & "', " & _
                    intAuto & ", " & _
                    strPeriodicite & ", " & _
                    strPremierVir & ", " & _
                    strNbVir & ", " & _
                    strFinVir & ", " & _
                    strTopDate & ", " & _
                    "'" & gstrCodeEco & "', '14', '0' );"

            ' ExecuterRequete's result decides success here, unlike the two delete statements
            ' above, whose results are not checked.
            If ExecuterRequete(strReq, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False
        Next

        Return True
    End Function

    ''' <summary>
    ''' Runs all four checks before any write, so a refusal or lock failure in any check leaves the
    ''' database untouched. Only then does it write bank, beneficiary, company link, account and
    ''' groups, in that order.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnRes As Boolean
        Dim intTestBanque As Integer
        Dim intTestBeneficiaire As Integer
        Dim intTestCompte As Integer
        Dim intTestGroupes As Integer
        Dim intIdCompteTemp As Integer
        Dim intIdBenefTemp As Integer
        Dim intIdBanqueTemp As Integer

        blnRes = True

        ' The ids are saved because the test functions may replace them with ids of existing
        ' records; they are restored on each abort path below.
        intIdCompteTemp = intIdCompte
        intIdBenefTemp = intIdBenef
        intIdBanqueTemp = intIdBanque
        ' Reset on every save attempt, so the several-companies confirmation helper starts from
        ' the same value each time it is passed in.
        blnPoserQuestion = True

        'Banque
        intTestBanque = TestEnregistrerBanque()
        ' TestEnregistrerBanque can only change intIdBanque, so only that id is restored here.
        If intTestBanque = 3 Then
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        'Beneficiaire
        intTestBeneficiaire = TestEnregistrerBeneficiaire()
        If intTestBeneficiaire = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        ElseIf intTestBeneficiaire = 4 Then
            ' Code 4 means the user declined to reuse a beneficiary already linked to this
            ' company; the form then counts as saved with nothing written.
            Return True
        End If

        'Compte
        intTestCompte = TestEnregistrerCompte()
        ' The account test reuses objTableTemp as left by the beneficiary test, so the beneficiary
        ' test must run first.
        If intTestCompte = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        'Groupes
        intTestGroupes = TestEnregistrerGroupes()
        ' Returns 3 only when the user refuses the several-companies confirmation; 0 and 1 carry
        ' on to the writes.
        If intTestGroupes = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        '_____________________________________

        'Enregistrement Banque
        If intTestBanque = 1 Then
            ' The bank is written first, so that a newly inserted bank's id is in intIdBanque
            ' before the account row uses it.
            blnRes = ModifierBanque()
        ElseIf intTestBanque = 2 Then
            blnRes = AjouterBanque()
        End If
        ' After a failed write, earlier writes stay in place; message 8124 is shown and the save
        ' stops.
        If blnRes = False Then
            'Erreur à la mise à jour --> Fin
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistrement Beneficiaire
        If intTestBeneficiaire = 1 Then
            blnRes = ModifierBeneficiaire()
        ElseIf intTestBeneficiaire = 2 Then
            blnRes = AjouterBeneficiaire()
        End If
        If blnRes = False Then
            'Erreur à la mise à jour --> Fin
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistrement Lien Compte/Soc pour le bénéf
        If blnAjouterBenefASocieteSelectionnee Then
            ' The flag is set when the user chose to link a beneficiary that exists under another
            ' company. When it is False, blnRes keeps its previous value, so the next check
            ' passes.
            blnRes = AjouterSocieteBenef()
        End If
        If blnRes = False Then
            'Erreur à la mise à jour --> Fin
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistrement Compte
        If intTestCompte = 1 Then
            ' The account is written after the beneficiary because its row is keyed by intIdBenef.
            blnRes = ModifierCompte()
        ElseIf intTestCompte = 2 Then
            blnRes = AjouterCompte()
        End If
        If blnRes = False Then
            'Erreur à la mise à jour --> Fin
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistrement Groupes
        If intTestGroupes = 1 Then
            ' Groups are written only for code 1, which requires a non-empty account label and
            ' changed group fields.
            blnRes = EnregistrerGroupes()
        End If
        If blnRes = False Then
            'Erreur à la mise à jour --> Fin
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnRes
    End Function

    ''' <summary>
    ''' Decides whether the bank must be updated (1), inserted (2) or left alone (0), or whether the
    ''' save must abort (3). Updates ask for confirmation and take a lock first.
    ''' </summary>
    Private Function TestEnregistrerBanque() As Integer
        Dim strIban As String
        Dim donneesSaisies() As String
        Dim i As Integer
        Dim Reponse As DialogResult

        'Lecture de la banque
        If Not VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) Then
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        ' Rows in objTableTemp mean a matching bank exists. intIdBanque of -1 means the form was
        ' not opened on a known bank.
        If objTableTemp.Rows.Count <> 0 Then
            'On a trouvé la banque dans la base: maj
            If intIdBanque <> -1 Then
                'l'info était vrmt dans la base

                strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

                ' Entries 0 to 16 follow the same order as donnees, so one index compares the same
                ' field in both. Each test function rebuilds the array and checks only its own
                ' slice.
                ReDim Preserve donneesSaisies(16)
                donneesSaisies(0) = cbosCodeBenef.Text
                donneesSaisies(1) = txtRaisonSociale.Text
                donneesSaisies(2) = txtAdresse1.Text
                donneesSaisies(3) = txtAdresse2.Text
                donneesSaisies(4) = txtAdresse3.Text
                donneesSaisies(5) = cboCodePays.SelectedValue
                donneesSaisies(6) = txtIdentification.Text
                donneesSaisies(7) = txtnumTelephone.Text
                donneesSaisies(8) = txtMail.Text
                donneesSaisies(9) = cbosCompte.Text
                donneesSaisies(10) = strIban
                donneesSaisies(11) = cbosBanque.Text
                donneesSaisies(12) = cboCodePaysBanque.SelectedValue
                donneesSaisies(13) = txtAdresseBanque1.Text
                donneesSaisies(14) = txtAdresseBanque2.Text
                donneesSaisies(15) = txtAdresseBanque3.Text
                donneesSaisies(16) = txtCodeBic.Text

                ' Only entries 11 to 16 belong to the bank: name, country, three address lines and
                ' BIC. The first one that differs triggers the question, and if none differ the
                ' function returns 0.
                For i = 11 To 16
                    If donnees(i) <> donneesSaisies(i) Then

                        'on pose la question si on veut modifier

                        Reponse = AlerteAfficherMessage(6503, "", "", "")
                        Me.Refresh()

                        ' Yes still needs the lock on the bank record; failing that shows 8835 and
                        ' aborts. No aborts the whole save, not just the bank update.
                        Select Case Reponse
                            Case Windows.Forms.DialogResult.Yes
                                ' The lock is taken for this user, bank id and selected company,
                                ' with element type TYPE_BANQUEINT.
                                If ConnexionVerouiller(gintIdUtilisateur, intIdBanque, 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                    Return 1
                                Else
                                    'Impossible de verrouiller, donc on affiche un message
                                    AlerteAfficherMessage(8835, "", "", "")
                                    Return 3
                                End If
                            Case Windows.Forms.DialogResult.No
                                Return 3
                        End Select

                    End If
                Next

            Else

                'l'info n'était pas dans la base: maj direct

                Reponse = AlerteAfficherMessage(6503, "", "", "")
                Me.Refresh()
                Select Case Reponse
                    Case Windows.Forms.DialogResult.Yes

                        ' The typed bank matches an existing row that the form did not know, so
                        ' the user is asked to update that row; on Yes its id is locked and
                        ' adopted into intIdBanque.
                        If ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BANQUE")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                            intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))
                            Return 1
                        Else
                            'Impossible de verrouiller, donc on affiche un message
                            AlerteAfficherMessage(8835, "", "", "")
                            Return 3
                        End If

                    Case Windows.Forms.DialogResult.No
                        Return 3
                End Select
            End If

        Else
            'On n'a pas trouvé, donc on ajoute
            Return 2
        End If

        ' Reached when the known bank's six fields are unchanged.
        Return 0
    End Function

    ''' <summary>
    ''' Decides whether the beneficiary must be updated (1), inserted (2), left alone (0) or adopted
    ''' from the existing matches, or whether the save aborts (3) or stops with nothing written (4).
    ''' It also sets blnAjouterBenefASocieteSelectionnee when a beneficiary from another company is
    ''' linked to this one.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        Dim Reponse As DialogResult
        Dim strCritere As String
        Dim strTri As String
        Dim lignes As DataRow()
        Dim strIban As String
        Dim strSql As String
        Dim tablePays As DataTable
        Dim RowSoc As DataRow
        Dim resultBoite As MsgBoxResult
        Dim nomSoc As String
        Dim donneesSaisies() As String
        Dim i As Integer

        'Lecture du beneficiaire
        If Not VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) Then
            ' The lookup replaces objTableTemp, and TestEnregistrerCompte and
            ' TestEnregistrerGroupes then rely on that content.
            AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        'On a trouvé le beneficiaire dans la base: maj
        If objTableTemp.Rows.Count <> 0 Then
            'On a trouvé le beneficiaire dans la base: maj
            If intIdBenef <> -1 Then


                strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

                ' Entries 0 to 8 are the beneficiary's own fields: code, company name, three
                ' address lines, country, identification, phone and mail.
                ReDim Preserve donneesSaisies(16)
                donneesSaisies(0) = cbosCodeBenef.Text
                donneesSaisies(1) = txtRaisonSociale.Text
                donneesSaisies(2) = txtAdresse1.Text
                donneesSaisies(3) = txtAdresse2.Text
                donneesSaisies(4) = txtAdresse3.Text
                donneesSaisies(5) = cboCodePays.SelectedValue
                donneesSaisies(6) = txtIdentification.Text
                donneesSaisies(7) = txtnumTelephone.Text
                donneesSaisies(8) = txtMail.Text
                donneesSaisies(9) = cbosCompte.Text
                donneesSaisies(10) = strIban
                donneesSaisies(11) = cbosBanque.Text
                donneesSaisies(12) = cboCodePaysBanque.SelectedValue
                donneesSaisies(13) = txtAdresseBanque1.Text
                donneesSaisies(14) = txtAdresseBanque2.Text
                donneesSaisies(15) = txtAdresseBanque3.Text
                donneesSaisies(16) = txtCodeBic.Text

                ' The first difference leads to the several-companies confirmation and then 1; if
                ' no field differs the function returns 0.
                For i = 0 To 8
                    If donnees(i) <> donneesSaisies(i) Then

                        'on pose la question si on veut modifier

                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        End If

                        Return 1

                    End If
                Next

            Else

                ' The found rows are filtered on the currently selected company to tell "already
                ' ours" apart from "belongs to another company".
                strCritere = "SOC_CODE = " & gintSocieteSelectionne & ""
                strTri = "SOC_CODE ASC"
                ' The filter keeps only current rows. A match means the beneficiary already
                ' belongs to the selected company, and message 7302 asks whether to use it.
                lignes = objTableTemp.Select(strCritere, strTri, DataViewRowState.CurrentRows)

                If Not (lignes Is Nothing) Then
                    If lignes.Length <> 0 Then

                        ' Yes locks and adopts the existing beneficiary, No returns 4 so that
                        ' Enregistrer stops with nothing written, and any other answer aborts.
                        Reponse = AlerteAfficherMessage(7302, "", "", "")
                        Me.Refresh()
                        Select Case Reponse
                            Case Windows.Forms.DialogResult.Yes
                                ' The lock and the adopted id both come from the first row of
                                ' objTableTemp, not from the filtered rows.
                                If ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                        Return 3
                                    End If
                                    intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                                    Return 1 'car on doit faire la maj de la table société/beneficiaire
                                Else
                                    'Impossible de verrouiller, donc on affiche un message
                                    AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                            Case Windows.Forms.DialogResult.No
                                Return 4
                            Case Else
                                Return 3
                        End Select

                    End If
                End If

                'on doit vérifier que le beneficiaire que l'on veut  créer ne corresponde pas
                'aux critères ( nom , adresse1 et codepays ).

                RowSoc = objTableTemp.Rows(0)

                ' The fallback name is shown when the first row has no company code or when the
                ' company's name cannot be read from the company module's database.
                nomSoc = "(inconnue)"
                ' The variable named tablePays actually holds the SOCIETE name lookup.
                If RowSoc("SOC_CODE") IsNot DBNull.Value Then
                    strSql = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & RowSoc("SOC_CODE").ToString & ";"
                    tablePays = Nothing
                    tablePays = RecupererDonneesBase(strSql, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                    If tablePays IsNot Nothing Then
                        If tablePays.Rows.Count <> 0 Then
                            nomSoc = CStr(tablePays.Rows(0)("SOC_NOM"))
                        End If
                    End If
                End If

                ' Message 6512 names the other company. Answers other than Yes abort the save.
                resultBoite = AlerteAfficherMessage(6512, nomSoc, "", "")
                If resultBoite = MsgBoxResult.Yes Then
                    If ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BENEF")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        End If
                        intIdBenef = CInt(objTableTemp.Rows(0)("ID_BENEF"))
                        ' After this, Enregistrer calls AjouterSocieteBenef to link the adopted
                        ' beneficiary to the selected company before writing the account.
                        blnAjouterBenefASocieteSelectionnee = True
                        Return 1 'car on doit faire la maj de la table société/beneficiaire
                    Else
                        'Impossible de verrouiller, donc on affiche un message
                        AlerteAfficherMessage(8832, "", "", "")
                        Return 3
                    End If
                Else
                    Return 3
                End If

            End If
        Else
            'On n'a pas trouvé, donc on ajoute
            Return 2
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Decides the account action from the account label, the IBAN and objTableTemp as left by the
    ''' beneficiary lookup. Every insert or update path runs the duplicate-IBAN check, which can
    ''' abort.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        Dim strIban As String
        Dim donneesSaisies() As String
        Dim i As Integer
        Dim lignes As DataRow()
        Dim strCritere As String
        Dim strTri As String

        ' An empty account label skips the account entirely. TestEnregistrerGroupes makes the same
        ' check, so groups are skipped too.
        If cbosCompte.Text = "" Then
            Return 0
        End If

        'Lecture du compte
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' A known account id means the account row already exists, so only changes need handling.
        If intIdCompte <> -1 Then

            ReDim Preserve donneesSaisies(16)
            donneesSaisies(0) = cbosCodeBenef.Text
            donneesSaisies(1) = txtRaisonSociale.Text
            donneesSaisies(2) = txtAdresse1.Text
            donneesSaisies(3) = txtAdresse2.Text
            donneesSaisies(4) = txtAdresse3.Text
            donneesSaisies(5) = cboCodePays.SelectedValue
            donneesSaisies(6) = txtIdentification.Text
            donneesSaisies(7) = txtnumTelephone.Text
            donneesSaisies(8) = txtMail.Text
            donneesSaisies(9) = cbosCompte.Text
            donneesSaisies(10) = strIban
            donneesSaisies(11) = cbosBanque.Text
            donneesSaisies(12) = cboCodePaysBanque.SelectedValue
            donneesSaisies(13) = txtAdresseBanque1.Text
            donneesSaisies(14) = txtAdresseBanque2.Text
            donneesSaisies(15) = txtAdresseBanque3.Text
            donneesSaisies(16) = txtCodeBic.Text

            ' Entries 9 to 11 are the account label, the IBAN and the bank name; a change of bank
            ' name alone also counts as an account change.
            For i = 9 To 11
                If donnees(i) <> donneesSaisies(i) Then

                    'on pose la question si on veut modifier
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                        Return 3
                    End If

                    ' The current intIdCompte is passed along with the IBAN.
                    If Not VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                        Return 3
                    End If

                    Return 1

                End If
            Next

        Else
            'On n'a pas trouvé, donc on ajoute

            If objTableTemp.Rows.Count <> 0 Then

                ' Rows here come from the beneficiary lookup; with an existing beneficiary, the
                ' confirmation is asked before any account is added or reused.
                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                End If

                ' An existing account row with the same label as the typed one is reused: its
                ' DOB_CODE becomes intIdCompte and the save turns into an update.
                strCritere = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                strTri = "DOB_AGENCE"
                lignes = objTableTemp.Select(strCritere, strTri, DataViewRowState.CurrentRows)

                If Not (lignes Is Nothing) Then
                    If lignes.Length <> 0 Then
                        ' Enregistrer restores this id if a later test aborts.
                        intIdCompte = CInt(lignes(0)("DOB_CODE"))
                        If Not VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                            Return 3
                        End If
                        Return 1
                    End If
                End If

                ' No account row has this label, so a new account is inserted under the existing
                ' beneficiary once the IBAN check passes.
                If Not VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                    Return 3
                End If

                Return 2

            Else
                ' With no rows from the beneficiary lookup there are no accounts to match, so the
                ' account is always inserted, after the IBAN check.
                If Not VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                    Return 3
                End If

                Return 2
            End If
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Returns 1 only when an account label is filled in and TestModificationChampsGroupes reports
    ''' a change. It returns 3 if the several-companies confirmation is refused, and 0 otherwise.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer
        Dim intRes As Integer

        intRes = 0

        ' Groups are stored per account, so without an account label there is nothing to attach
        ' them to.
        If cbosCompte.Text = "" Then
            Return intRes
        End If

        'On teste si le bloc groupe est modifié
        If TestModificationChampsGroupes() = False Then
            ' Unchanged group fields give 0, and Enregistrer then leaves the stored groups
            ' untouched.
            Return intRes
        Else
            ' The confirmation is only asked when the beneficiary lookup found rows; a brand-new
            ' beneficiary goes straight to 1.
            If objTableTemp IsNot Nothing Then
                If objTableTemp.Rows.Count <> 0 Then
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                        Return 3
                    End If
                End If
            End If
        End If

        ' Also reached when objTableTemp is null or empty.
        Return 1

    End Function

#Region "Groupes"

    ''' <summary>
    ''' Copies the four motif text boxes into the grid's focused row, so that the row's edits
    ''' survive moving to another row and EnregistrerGroupes reads the typed values.
    ''' </summary>
    Private Sub MajCaractGroupeDansDataTable()
        Dim objRowGroupe As DataRow

        ' With an empty table there is no focused row to update.
        If Not DataTableGroupe.Rows.Count <= 0 Then

            'on retrouve le beneficiare que l'on avait mis dans le dataTable
            objRowGroupe = GridViewGroupe.GetDataRow(GridViewGroupe.FocusedRowHandle)

            'on met à jour le data table au cas ou on change plusieurs fois de beneficiaire
            'But: récupérer les correspondants à ce beneficiare (caractéristiques)
            objRowGroupe.BeginEdit()
            ' BeginEdit and EndEdit group the four assignments into one row edit, applied when
            ' EndEdit runs.
            objRowGroupe.Item("BENEF_MOTIF1") = txtMotif1.Text
            objRowGroupe.Item("BENEF_MOTIF2") = txtMotif2.Text
            objRowGroupe.Item("BENEF_MOTIF3") = txtMotif3.Text
            objRowGroupe.Item("BENEF_MOTIF4") = txtMotif4.Text
            objRowGroupe.EndEdit()
        End If

    End Sub

#End Region

End Class
