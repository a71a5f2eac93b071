' Saves a beneficiary, its bank, its account and its group entry through SQL strings built from
' the form's controls, and loads a chosen account and its group values back into the controls.
' Enregistrer drives the save: the TestEnregistrer functions return 1 to update, 2 to insert or 3
' to abort, and the steps then run as bank, beneficiary, company link, account, group. The form
' fields intIdBanque, intIdBenef and intIdCompte carry ids from one step to the next, because each
' insert stores the id that the following statements use. RemplirChampsCompte fills the account
' and group fields and then rebuilds the other-groups grid with PreremplirDataGridAutresGroupes.
#Region "Imports"

Imports System.Data.SqlClient

Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
#End Region

Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations des variables"

#End Region

#Region "Fonction"
    ''' <summary>
    ''' Remplir les champs avec les valeurs de la ligne selectionnée
    ''' </summary>
    Private Sub RemplirChampsCompte(Optional ByVal intIndex As Integer = -1, _
                                    Optional ByVal blnAfficherMessage As Boolean = True)
        ' Recupere la ligne de la combo
        Dim dataRowCurentRow As DataRow = objTableBeneficiaire.Rows(intIndex)
        'chargement de la banque associee
        Try
            ' The account id comes from DOB_CODE of the row at intIndex. If reading or converting
            ' it fails, an alert is shown and none of the fields below are filled.
            intIdCompte = dataRowCurentRow.Item("DOB_CODE")

        Catch Exp As Exception
            Alerte1.AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try

        'Si le compte du bénéficiaire n'est pas renseigné -> prendre les coordonnées bancaires de la société
        If dataRowCurentRow.Item("ID_BANQUE") IsNot System.DBNull.Value Then
            ' When ID_BANQUE is null the bank fields are not touched here, so they keep whatever
            ' they already showed.
            RemplirChampsBanque(dataRowCurentRow.Item("ID_BANQUE"))
        End If

        ' The group fields are cleared first, so an account with no entry in the current group
        ' shows them empty instead of the previous account's values.
        Me.txtMontant.init()
        Me.txtReferenceGroupe.ResetText()
        Me.txtMotif1.ResetText()

        Dim arrDataRowBeneficaire() As DataRow

        ' Only when this returns True are objTableGroupesCompteSelectionne searched and the
        ' other-groups grid rebuilt.
        If RecupererReperesCompteSelectionne() Then

            ' DataTable.Select takes single-quoted literals, so apostrophes are doubled. For
            ' example a group O'B becomes the filter BENEF_REPERE='O''B'.
            Dim strSelect As String = "BENEF_REPERE='" & Replace(strGroupe, "'", "''") & "'"

            arrDataRowBeneficaire = objTableGroupesCompteSelectionne.Select(strSelect)

            ' The array length is tested as a Boolean, so any match counts. A match means the
            ' account is already in the current group, so the form switches to modification and
            ' shows the first matching row.
            If arrDataRowBeneficaire.Length Then

                If blnAfficherMessage = True Then
                    Alerte1.AlerteAfficherMessage(5803, "", "", "")
                End If
                Me.Text = TurboDLL.General.Traduire("Modification d'un bénéficiaire du groupe")

                ' Each value is copied only when it is not null. A null column leaves the field as
                ' it was reset above.
                If arrDataRowBeneficaire(0).Item("BENEF_MONTANT") IsNot DBNull.Value Then
                    Me.txtMontant.setMontantFormate(arrDataRowBeneficaire(0).Item("BENEF_MONTANT"), Me.txtMontant.longueurPartieEntiereDuMontant, Me.txtMontant.NbDecimales)
                End If
                If arrDataRowBeneficaire(0).Item("BENEF_REF_ID") IsNot DBNull.Value Then
                    Me.txtReferenceGroupe.Text = arrDataRowBeneficaire(0).Item("BENEF_REF_ID")
                End If
                If arrDataRowBeneficaire(0).Item("BENEF_RI") IsNot DBNull.Value Then
                    Me.txtMotif1.Text = arrDataRowBeneficaire(0).Item("BENEF_RI")
                End If

            End If

            'On désigne tous les GROUPES ASSOCIES AU compte du bénéficiaire
            PreremplirDataGridAutresGroupes()

        End If

        'Affectation de l'IBAN dans le CHAMP
        If dataRowCurentRow.Item("DOB_IBAN") IsNot System.DBNull.Value Then
            ' The IBAN panel is formatted, shown and then filled for the bank country currently
            ' selected, always on the same panel and in this order. An empty IBAN leaves the panel
            ' as it is.
            If CStr(dataRowCurentRow.Item("DOB_IBAN")).Length > 0 Then
                Dim c As Control = pnlIbanBban
                General.GeneralFormaterChampsIbanBban(c, CStr(cboCodePaysBanque.SelectedValue), "")
                c = pnlIbanBban
                General.GeneralMontrerChampsIbanBban(c, CStr(cboCodePaysBanque.SelectedValue), 1, "")
                c = pnlIbanBban
                General.GeneralPreremplirChampsIbanBban(c, CStr(dataRowCurentRow.Item("DOB_IBAN")), 1, CStr(cboCodePaysBanque.SelectedValue), "")
            End If
        End If

        'Pour la combo des BIC
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
    End Sub

    ''' <summary>
    ''' Remplit la grille des autres groupes associés au compte sélectionné
    ''' </summary>
    Private Sub PreremplirDataGridAutresGroupes()
        ' The grid is emptied even when the account has no group rows, so stale rows from the
        ' previous account never stay.
        DataTableAutreGroupe.BeginLoadData()
        DataTableAutreGroupe.Clear()
        DataTableAutreGroupe.EndLoadData()

        ' The refill runs only when there are rows, which avoids an empty load block.
        If objTableGroupesCompteSelectionne.Rows.Count <> 0 Then
            DataTableAutreGroupe.BeginLoadData()
            DataTableAutreGroupe.Clear()

            ' Each group row is copied column by column into the Autre columns. Its reference is
            ' then checked, so several invalid references give several alerts in one pass.
            For Each dataRowGroupe As DataRow In objTableGroupesCompteSelectionne.Rows
                Dim dataRowAutreGroupe As DataRow = DataTableAutreGroupe.NewRow()
                dataRowAutreGroupe.Item("AutreBENEF_REPERE") = dataRowGroupe.Item("BENEF_REPERE")
                dataRowAutreGroupe.Item("AutreBENEF_MONTANT") = dataRowGroupe.Item("BENEF_MONTANT")
                dataRowAutreGroupe.Item("AutreBENEF_REF_ID") = dataRowGroupe.Item("BENEF_REF_ID")
                dataRowAutreGroupe.Item("AutreBENEF_RI") = dataRowGroupe.Item("BENEF_RI")
                DataTableAutreGroupe.Rows.Add(dataRowAutreGroupe)

                'Contrôle de l'identifiant de référence
                Dim strReference As String = TurboDLL.General.TransformeCStr(dataRowAutreGroupe.Item("AutreBENEF_REF_ID"), False, True)
                If TurboDLL.General.isIdentifiantInvalide(strReference) Then
                    Alerte1.AlerteAfficherMessage(5619, "", "", "")
                End If
            Next

            DataTableAutreGroupe.EndLoadData()
        End If

        ' The display mode follows the row count: an empty grid hides the other-groups area, and
        ' otherwise it is shown reduced.
        If DataTableAutreGroupe.Rows.Count = 0 Then
            Afficher(AUCUN_AUTRE_GROUPE)
        Else
            Afficher(AUTRES_GROUPES_REDUIT)
        End If
    End Sub


    ''' <summary>
    ''' Permet d'ajouter un bénéficiaire et de récupérer son id dans la variable intIdBenef
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean
        Dim strRequete As String
        Dim strRequeteNum As String

        ' The code and the mail get their apostrophes doubled here. Raison sociale, addresses and
        ' identification are concatenated as they are, because Enregistrer has already replaced
        ' their text with strDoubleApostrophe. Empty optional fields are written as NULL instead
        ' of ''.
        strRequete = "INSERT INTO BENEFICIAIRE ( BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_CODEPAYS, " & _
                                                "BENEF_REF, BENEF_MAIL ) " & _
                                    "VALUES ( '" & _
                                                cbosCodeBenef.Text.Replace("'", "''") & "', '" & _
                                                txtRaisonSociale.Text & "', "

        'Si l'adresse n'est pas vide
        If txtAdresse1.Text <> "" Then
            strRequete &= "'" & txtAdresse1.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete &= "'" & txtAdresse2.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        'Le code du pays est soit USA, soi FRA soit EUR
        strRequete &= "'" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue) & "', "

        If txtIdentification.Text <> "" Then
            strRequete &= "'" & txtIdentification.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        If txtMail.Text <> "" Then
            ' Mail is the last column, so its value has no trailing comma before the closing
            ' parenthesis.
            strRequete &= "'" & txtMail.Text.Replace("'", "''") & "' "
        Else
            strRequete &= "NULL "
        End If

        strRequete &= ");"

        'L'exécution de la requete fonctionne-t-elle ?
        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        ' The new id is read back among rows with the same code, highest ID_BENEF first. The first
        ' row is therefore the most recent insert.
        strRequeteNum = "SELECT ID_BENEF from BENEFICIAIRE WHERE BENEF_CODE = '" & _
                                    cbosCodeBenef.Text.Replace("'", "''") & "' " & _
                                  "ORDER BY ID_BENEF DESC;"

        ' objTableTemp is a form-level scratch table shared with AjouterCompte. It is reset so a
        ' failed query cannot leave an old result.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteNum, ModuleSEPACreditTransfert.BDD)

        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        ' intIdBenef must be set before the company link, because AjouterSocieteBenef reads it. A
        ' new beneficiary is therefore linked here whatever blnAjouterBenefASocieteSelectionnee
        ' says.
        intIdBenef = objTableTemp.Rows(0).Item("ID_BENEF")

        'Ajout du bénéficiaire à la société
        If Not AjouterSocieteBenef() Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Permet d'ajouter un bénéficiaire a la société
    ''' </summary>
    Private Function AjouterSocieteBenef() As Boolean
        Dim strRequete As String

        ' Both ids are written as quoted strings. A result of 0 from ExecuterRequete is treated as
        ' failure, here and in the other write functions.
        strRequete = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) " & _
                                    "VALUES ( '" & _
                                                gintSocieteSelectionne.ToString & "', '" & _
                                                intIdBenef.ToString & "');"

        'L'exécution de la requete fonctionne-t-elle ?
        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Updates the beneficiary row identified by intIdBenef with the same value rules as
    ''' AjouterBeneficiaire: empty optional fields become NULL, and only the code and the mail are
    ''' escaped here.
    ''' </summary>
    Private Function ModifierBeneficiaire() As Boolean
        Dim strRequete As String

        strRequete = "UPDATE BENEFICIAIRE SET " & _
                                                    "BENEF_CODE='" & cbosCodeBenef.Text.Replace("'", "''") & "', " & _
                                                    "BENEF_RS='" & txtRaisonSociale.Text & "', "

        'Si l'adresse n'est pas vide
        If txtAdresse1.Text <> "" Then
            strRequete &= "BENEF_AD1= '" & txtAdresse1.Text & "', "
        Else
            strRequete &= "BENEF_AD1= NULL, "
        End If

        If txtAdresse2.Text <> "" Then
            strRequete &= "BENEF_AD2= '" & txtAdresse2.Text & "', "
        Else
            strRequete &= "BENEF_AD2= NULL, "
        End If

        'Le code du pays est soit USA, soi FRA soit EUR
        strRequete &= "BENEF_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePays.SelectedValue) & "', "


        If txtIdentification.Text <> "" Then
            strRequete &= "BENEF_REF= '" & txtIdentification.Text & "', "
        Else
            strRequete &= "BENEF_REF= NULL, "
        End If

        If txtMail.Text <> "" Then
            strRequete &= "BENEF_MAIL= '" & txtMail.Text.Replace("'", "''") & "' "
        Else
            strRequete &= "BENEF_MAIL= NULL "
        End If

        ' The numeric id is unquoted, and it limits the update to that single beneficiary.
        strRequete &= "WHERE ID_BENEF=" & intIdBenef & ";"

        'L'exécution de la requete fonctionne-t-elle ?
        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Ajoute un Compte au beneficiaire et récupère l'Id dans la variable intIdCompte
    ''' </summary>
    Private Function AjouterCompte() As Boolean
        Dim strRequete As String
        Dim strRequeteNum As String
        Dim strIban As String

        ' The IBAN is assembled from the panel fields. intIdBanque and intIdBenef must already be
        ' set by the bank and beneficiary steps, which Enregistrer runs first.
        strIban = RecupererIban()

        'Remplissage des champs de la banque
        strRequete = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF, DOB_IBAN, ID_BANQUE, DOB_AGENCE ) " & _
                                   "VALUES ( '" & intIdBenef & "', '" & Replace(strIban, "'", "''") & "', " & intIdBanque & ", '" & _
                                            cbosCompte.Text.Replace("'", "''") & "') ;"

        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        ' The new account id is found by agency name and beneficiary, highest DOB_CODE first, so
        ' the latest insert comes first.
        strRequeteNum = "SELECT DOB_CODE from DOMICILIATION_BENEFICIAIRE WHERE " & _
                                                                         "DOB_AGENCE = '" & _
                                        cbosCompte.Text.Replace("'", "''") & "' AND ID_BENEF = " & intIdBenef & " " & _
                                        "ORDER BY DOB_CODE DESC;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequeteNum, ModuleSEPACreditTransfert.BDD)

        If objTableTemp Is Nothing Then Return False
        If objTableTemp.Rows.Count = 0 Then Return False

        intIdCompte = objTableTemp.Rows(0).Item("DOB_CODE")
        Return True
    End Function

    ''' <summary>
    ''' The WHERE tests both intIdBenef and intIdCompte, so an account id that belongs to another
    ''' beneficiary updates nothing. That gives 0 rows, which counts as failure.
    ''' </summary>
    Private Function ModifierCompte() As Boolean
        Dim strRequete As String
        Dim strIban As String

        strIban = RecupererIban()

        'Remplissage des champs de la banque
        strRequete = "UPDATE DOMICILIATION_BENEFICIAIRE SET " & _
                                                          "DOB_IBAN='" & Replace(strIban, "'", "''") & "', " & _
                                                          "ID_BANQUE=" & intIdBanque & ", " & _
                                                          "DOB_AGENCE='" & cbosCompte.Text.Replace("'", "''") & "' " & _
                                                     "WHERE " & _
                                                            "ID_BENEF=" & intIdBenef & " AND " & _
                                                            "DOB_CODE=" & intIdCompte & ";"


        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Cette fonction récupère l'id de la banque si elle existe déjà ou l'ajoute à la table BANQUE
    ''' </summary>
    ''' <returns>False si l'ajout de la banque a échoué</returns>
    Private Function AjouterCreationBanque() As Boolean
        Dim strRequete As String
        Dim dataRowTemporaire As DataRow

        ' A bank with the same BIC is reused as it is, and its stored name is not changed.
        dataRowTemporaire = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_BIC = '" & txtCodeBic.Text.Replace("'", "''") & "'", ModuleSEPACreditTransfert.BDD)

        'BIC trouvé
        If dataRowTemporaire IsNot Nothing Then
            intIdBanque = dataRowTemporaire.Item("ID_BANQUE")
            Return True
        End If

        Dim strNomBanque As String

        strNomBanque = txtNomBanque.Text

        ' An empty bank name falls back to the BIC, so the name column always gets a value.
        If TurboDLL.General.IsEmpty(strNomBanque) Then strNomBanque = txtCodeBic.Text

        'Vérifie que le nom de la banque n'est pas déjà sur la base
        dataRowTemporaire = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strNomBanque.Replace("'", "''") & "'", ModuleSEPACreditTransfert.BDD)

        ' The name belongs to another bank, since a BIC match would already have returned. A
        ' counter suffix is added until the name is free.
        If dataRowTemporaire IsNot Nothing Then

            Dim intIndex As Integer = 0
            Dim strNomTempo As String

            strNomTempo = strNomBanque

            Do

                intIndex += 1
                ' The name is capped at 70 characters. For a 69-character name, suffix 1 gives 70
                ' and is appended whole; suffix 10 would give 71, so the first 68 characters are
                ' kept and "10" is added.
                If strNomTempo.Length + intIndex.ToString.Length > 70 Then
                    strNomBanque = strNomTempo.Substring(0, 70 - intIndex.ToString.Length) & intIndex
                Else
                    strNomBanque = strNomTempo & intIndex
                End If
                dataRowTemporaire = BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM BANQUE WHERE BQE_NOM = '" & strNomBanque.Replace("'", "''") & "'", ModuleSEPACreditTransfert.BDD)

            Loop While dataRowTemporaire IsNot Nothing

        End If

        'Création et MAJ de la BANQUE
        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( '" & _
                                        TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue) & "', '" & _
                                        strNomBanque.Replace("'", "''") & "', '" & _
                                        txtCodeBic.Text.Replace("'", "''") & "' );"

        'L'exécution de la requete fonctionne-t-elle ?
        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        ' The new bank id is read through RecupererDonneeIdDernierChampInserer right after the
        ' insert, before any other statement runs.
        intIdBanque = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(ModuleSEPACreditTransfert.BDD)

        Return True

    End Function

    Private Function EnregistrerGroupes() As Boolean
        Dim strRequete As String
        Dim strRequeteSecondaire As String

        ' Any existing entry for this account and group is deleted first, so the insert below
        ' replaces it instead of adding a second row. Delete results are not checked, so finding
        ' nothing to delete is not an error.
        strRequeteSecondaire = "DELETE * FROM REPERE_BENEFICIAIRE WHERE DOB_CODE = " & intIdCompte.ToString & _
                               " AND BENEF_REPERE = '" & Replace(strGroupe, "'", "''") & "';"
        BaseDeDonnees.ExecuterRequete(strRequeteSecondaire, ModuleSEPACreditTransfert.BDD)

        ' This delete is also not checked, and it only touches rows of the current group.
        strRequeteSecondaire = "DELETE * FROM REPERE_BENEFICIAIRE WHERE ID_BENEF = -100 AND BENEF_REPERE = '" & _
                               Replace(strGroupe, "'", "''") & "';"
        'the reliquat is also deleted
        BaseDeDonnees.ExecuterRequete(strRequeteSecondaire, ModuleSEPACreditTransfert.BDD)

        'At this moment we only treat the PRIME GROUP
        'Enregistrement de REPERE BENEFICIAIRE
        strRequete = ""

        ' The amount from getMontant is inserted unquoted as a number, and the currency is always
        ' EUR.
        strRequete = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, " & _
                                    "BENEF_DEVISE, BENEF_REF_ID, BENEF_RI, BENEF_ECO, BENEF_CODEPAYS_BDF ) " & _
                                    "VALUES ( '" & _
                                            intIdBenef & "', '" & _
                                            intIdCompte & "', '" & _
                                            Replace(strGroupe, "'", "''") & "', " & _
                                            txtMontant.getMontant & ", '" & _
                                            "EUR" & "', "

        ' The reference and the motif already hold the text from strDoubleApostrophe set in
        ' Enregistrer, so they are not escaped again here.
        If txtReferenceGroupe.Text <> "" Then
            strRequete &= "'" & txtReferenceGroupe.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        If txtMotif1.Text <> "" Then
            strRequete &= "'" & txtMotif1.Text & "', "
        Else
            strRequete &= "NULL, "

        End If

        strRequete &= "NULL, " 'BENEF_ECO

        strRequete &= "NULL " 'BENEF_CODEPAYS_BDF

        strRequete &= ");"

        'L'instruction SQL fonctionne-t-elle ?
        If BaseDeDonnees.ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD) = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Returns True only when every step it runs succeeds. A failed write shows the same alert
    ''' whatever the step, and steps that already ran are not undone by this function.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnOK As Boolean = True
        Dim intTestBenef As Integer
        Dim intTestCompte As Integer
        Dim intTestGroupes As Integer

        ' These ids are restored when a test returns 3, so an aborted save leaves the form
        ' pointing at the same records.
        Dim intIdCompte_Tempo As Integer = intIdCompte
        Dim intIdBenef_Tempo As Integer = intIdBenef
        Dim intIdBanque_Tempo As Integer = intIdBanque

        Dim _blnMajDomiciliation As Boolean

        blnPoserQuestion = True

        ' The combo selection handlers are off while TestMajDomiciliation runs, so combo changes
        ' during it trigger no locking or reloading. The flag is set back on both paths.
        blnActiverEventCboSelectChanged = False

        _blnMajDomiciliation = TestMajDomiciliation()

        If _blnMajDomiciliation = False Then
            blnActiverEventCboSelectChanged = True
            Return False
        End If

        blnActiverEventCboSelectChanged = True

        ' A result of 1 means update, 2 means insert and 3 means abort. Any other value skips that
        ' step without failing.
        intTestBenef = TestEnregistrerBeneficiaire()
        If intTestBenef = 3 Then
            intIdCompte = intIdCompte_Tempo
            intIdBenef = intIdBenef_Tempo
            intIdBanque = intIdBanque_Tempo
            Return False
        End If

        intTestCompte = TestEnregistrerCompte()
        If intTestCompte = 3 Then
            intIdCompte = intIdCompte_Tempo
            intIdBenef = intIdBenef_Tempo
            intIdBanque = intIdBanque_Tempo
            Return False
        End If

        intTestGroupes = TestEnregistrerGroupes()
        ' An abort at the group stage restores only the account and beneficiary ids. intIdBanque
        ' keeps its current value.
        If intTestGroupes = 3 Then
            intIdCompte = intIdCompte_Tempo
            intIdBenef = intIdBenef_Tempo
            Return False
        End If


        ' The typed texts are saved so that the Finally block can put them back. The user then
        ' never sees the converted text, even after an early Return False.
        Dim strRaisonSociale_Tempo As String = txtRaisonSociale.Text
        Dim strAdresse1_Tempo As String = txtAdresse1.Text
        Dim strAdresse2_Tempo As String = txtAdresse2.Text
        Dim strIdentification_Tempo As String = txtIdentification.Text
        Dim strReferenceGroupe_Tempo As String = txtReferenceGroupe.Text
        Dim strMotif1_Tempo As String = txtMotif1.Text

        Try
        'On formate les apostrophes
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        ' These controls now hold the strDoubleApostrophe text, which the SQL builders concatenate
        ' as they are.
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtIdentification.Text = txtIdentification.strDoubleApostrophe

        txtReferenceGroupe.Text = txtReferenceGroupe.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe


        'Enregistrement de la banque
        blnOK = AjouterCreationBanque()

        'Verifier qu'il n'y a pas eu de problème
        If blnOK = False Then
            ' The bank step runs first, because AjouterCompte and ModifierCompte write
            ' intIdBanque.
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'MAJ d'un benef ou Ajout d'un benef
        If intTestBenef = 1 Then
            ' The beneficiary is written before the account, because the account statements use
            ' intIdBenef.
            blnOK = ModifierBeneficiaire()
        ElseIf intTestBenef = 2 Then
            blnOK = AjouterBeneficiaire()
        End If

        If blnOK = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Ajout d'un benef dans la société seulement s'il n'y en avait pas déjà un fiche chez nous
        If blnAjouterBenefASocieteSelectionnee = True Then blnOK = AjouterSocieteBenef()

        ' blnOK stays True when the company link is not needed, so this check fails only after a
        ' failed link.
        If blnOK = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'MAJ d'un compte ou Ajout d'un compte
        If intTestCompte = 1 Then
            ' The account id set here is the DOB_CODE that EnregistrerGroupes deletes and inserts
            ' with.
            blnOK = ModifierCompte()
        ElseIf intTestCompte = 2 Then
            blnOK = AjouterCompte()
        End If

        If blnOK = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Suppression - Modification ou ajout des groupes
        If intTestGroupes = 1 Then
            ' Only code 1 writes the group, and code 2 has no branch here. blnOK then keeps its
            ' True value.
            blnOK = EnregistrerGroupes()
        End If

        If blnOK = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Reaching this line means every executed step succeeded, so blnOK is True.
        Return blnOK
        Finally
            txtRaisonSociale.Text = strRaisonSociale_Tempo
            txtAdresse1.Text = strAdresse1_Tempo
            txtAdresse2.Text = strAdresse2_Tempo
            txtIdentification.Text = strIdentification_Tempo
            txtReferenceGroupe.Text = strReferenceGroupe_Tempo
            txtMotif1.Text = strMotif1_Tempo
        End Try
    End Function


#End Region

End Class
