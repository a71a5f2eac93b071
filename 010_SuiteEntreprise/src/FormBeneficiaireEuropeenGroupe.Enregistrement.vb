#Region " Imports "
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports ControlUtil
Imports ClassImpression

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

#End Region

Partial Public Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions privées"
    ''' <summary>
    ''' This rewrites the account row selected by intIdBenef and intIdCompte. It returns False when
    ''' no row is affected, including when that pair matches nothing.
    ''' </summary>
    Private Function ModifierCompte() As Boolean

        Dim strRequete As String
        Dim strCompte, strIban As String
        ' The nine IBAN boxes are joined with no separator. The Test functions build the same
        ' string and compare it with donnees(10).
        strIban = "" & txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' Text values are embedded as SQL literals, so single quotes are doubled. Ids are
        ' concatenated as numbers.
        strRequete = "UPDATE DOMICILIATION_BENEFICIAIRE " & _
            "SET DOB_IBAN='" & Replace(strIban, "'", "''") & "', DOB_TYPE='1', " & _
            "ID_BANQUE=" & intIdBanque & ", DOB_AGENCE='" & Replace(cbosCompte.Text, "'", "''") & "' " & _
            "WHERE ID_BENEF=" & intIdBenef & " AND DOB_CODE=" & intIdCompte & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If
        Return True
    End Function

    Private Function AjouterBanque() As Boolean

        Dim strRequete As String
        Dim strSelect As String

        strRequete = "INSERT INTO BANQUE ( BQE_CODEPAYS, BQE_NOM, " & _
            "BQE_AD1, BQE_AD2, BQE_AD3, BQE_BIC ) VALUES ( '" & _
            TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & _
            Replace(cbosBanque.Text, "'", "''") & "', '" & _
            Replace(txtAdresseBanque1.Text, "'", "''") & "', '" & _
            Replace(txtAdresseBanque2.Text, "'", "''") & "', '" & _
            Replace(txtAdresseBanque3.Text, "'", "''") & "', '" & _
            Replace(txtCodeBic.Text, "'", "''") & "' );"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        'Récupération de l'id
        strSelect = "SELECT ID_BANQUE from BANQUE WHERE BQE_NOM = '" & Replace(cbosBanque.Text, "'", "''") & "' " & _
            "ORDER BY ID_BANQUE DESC;"
        ' The new id is read back by bank name in descending order. Among several banks with the
        ' same name, the highest ID_BANQUE is taken as the row just inserted.
        objTableTemp = Nothing
        ' objTableTemp can be reused here because every test that reads it has already run when
        ' Enregistrer calls this.
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strSelect, ListeModule.ModuleVIREUR.BDD, True, Nothing, -1, Nothing, Nothing)
        If objTableTemp Is Nothing Then
            Return False
        Else
            ' An insert whose row cannot be read back counts as a failure, and intIdBanque keeps
            ' its previous value.
            If objTableTemp.Rows.Count = 0 Then
                Return False
            Else
                intIdBanque = objTableTemp.Rows.Item(0).Item("ID_BANQUE")
            End If
        End If
        Return True
    End Function

    Private Function ModifierBanque() As Boolean

        Dim strRequete As String

        strRequete = "UPDATE BANQUE SET BQE_CODEPAYS='" & TurboDLL.General.TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & _
            "BQE_NOM='" & Replace(cbosBanque.Text, "'", "''") & "', " & _
            "BQE_AD1='" & Replace(txtAdresseBanque1.Text, "'", "''") & "', " & _
            "BQE_AD2='" & Replace(txtAdresseBanque2.Text, "'", "''") & "', " & _
            "BQE_AD3='" & Replace(txtAdresseBanque3.Text, "'", "''") & "', " & _
            "BQE_BIC='" & Replace(txtCodeBic.Text, "'", "''") & "' WHERE ID_BANQUE=" & intIdBanque.ToString & ";"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' This replaces the group line. It deletes rows for this account and label, and rows with
    ''' ID_BENEF -100 and the same label. It then inserts one row built from the first row of
    ''' DataTableGroupe only, so an empty table throws. Delete results are not checked, so nothing
    ''' to delete is not a failure.
    ''' </summary>
    Private Function EnregistrerGroupes() As Boolean

        Dim TxtNomPrenom, TxtFrais, TxtRib, TxtAutomatique, strRequete, strTemp, strValeurfrais As String
        Dim intPeriodicite As Integer
        Dim strCodepayBdf, strEco As String
        Dim objRecordSetLocal As DataTable
        Dim strPremierVir, strNbVir, strFinVirement, strVarDate, strTopDate As String

        strRequete = "DELETE *  FROM REPERE_BENEFICIAIRE " & _
        " WHERE DOB_CODE = " & intIdCompte & _
        " AND BENEF_REPERE = '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString, "'", "''") & "';"

        BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

        strRequete = "DELETE *  FROM REPERE_BENEFICIAIRE " & _
        " WHERE ID_BENEF = -100 " & _
        " AND BENEF_REPERE = '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString, "'", "''") & "';"

        BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing)

        intPeriodicite = 0 'Virement ponctuel

        strVarDate = "NULL" 'Premier virement
        strPremierVir = "NULL"
        strNbVir = "NULL"
        strFinVirement = "NULL"
        strTopDate = "NULL"

        strValeurfrais = ""
        ' Values are matched to the column list by position, so adding a column needs a value at
        ' the same place. Currency is fixed to EUR with 2 decimals, and the date fields receive
        ' the unquoted NULL literals set above.
        strRequete = "INSERT INTO REPERE_BENEFICIAIRE " & _
            "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, " & _
            "BENEF_NBDECIMALE, BENEF_REF_OPE, BENEF_AUTO, BENEF_PERIODICITE, " & _
            "BENEF_PREMIER_VIR, BENEF_NB_VIR, BENEF_FIN_VIR, BENEF_TOP_DATE, " & _
            "BENEF_CODEPAYS_BDF, " & _
            "BENEF_MOTIF1, BENEF_MOTIF2, BENEF_MOTIF3, BENEF_MOTIF4, " & _
            "BENEF_ECO, BENEF_FRAIS, BENEF_MODE_REG " & _
            ") VALUES (" & _
            " '" & intIdBenef & "'," & _
            " '" & intIdCompte & "'," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_REPERE").ToString, "'", "''") & "'," & _
            " " & General.TransformerMontant(DataTableGroupe.Rows(0).Item("BENEF_MONTANT").ToString, False, 2) & "," & _
            " 'EUR', 2," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_REF_OPE").ToString, "'", "''") & "'," & _
            " " & intPeriodicite & "," & _
            " " & strVarDate & "," & _
            " " & strPremierVir & "," & _
            " " & strNbVir & "," & _
            " " & strFinVirement & "," & _
            " " & strTopDate & "," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_CODEPAYS_BDF").ToString, "'", "''") & "'," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_MOTIF1").ToString, "'", "''") & "'," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_MOTIF2").ToString, "'", "''") & "'," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_MOTIF3").ToString, "'", "''") & "'," & _
            " '" & Replace(DataTableGroupe.Rows(0).Item("BENEF_MOTIF4").ToString, "'", "''") & "'," & _
            " '" & General.gstrCodeEco & "'," & _
            " '14'," & _
            " '0'" & _
            " );"

        If BaseDeDonnees.ExecuterRequete(strRequete, ListeModule.ModuleVIREUR.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

#End Region

#Region "Fonctions publiques"
    ''' <summary>
    ''' All four Test functions run before any write, so a refusal or a failed lock aborts with the
    ''' database untouched. Each returns 0 for no change, 1 for update, 2 for insert and 3 for
    ''' abort. The beneficiary test can also return 4, which matches neither branch below, so
    ''' nothing is written for the beneficiary.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        'Cette fonction enregistre, en les contrôlant, les données du formulaire.
        'Renvoie True si les données sont correctement enregistrées,
        'False s'il y a eu une erreur ou que l'utilisateur annule.

        'Déclarations
        Dim blnAjoutBenef As Boolean
        Dim intResultatBanque, intResultatBeneficiaire, intResultatCompte, intresultatgroupe As Integer
        Dim intIdCompteTemp, intIdBenefTemp, intIdBanqueTemp As Integer
        Dim blnReussi As Boolean
        blnReussi = True

        ' The copies let an abort restore the ids, since the Test functions may replace
        ' intIdBanque, intIdBenef and intIdCompte with ids of existing rows. The tests must also
        ' keep their order: each reads objTableTemp as the previous one left it. The bank test
        ' fills it, then the beneficiary test replaces it with the rows the account and group
        ' tests examine.
        intIdCompteTemp = intIdCompte
        intIdBenefTemp = intIdBenef
        intIdBanqueTemp = intIdBanque
        blnPoserQuestion = True 'Ce sera le même choix qui vaudra pour les test des 4 bases

        'Test si la Banque existe et si c'est un enregistrement ou une modif
        intResultatBanque = TestEnregistrerBanque()

        If intResultatBanque = 3 Then
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        'Test si le bénéficiaire existe et si c'est un enregistrement ou une modif
        intResultatBeneficiaire = TestEnregistrerBeneficiaire()

        If intResultatBeneficiaire = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        'Test si le compte existe et si c'est un enregistrement ou une modif
        intResultatCompte = TestEnregistrerCompte()

        If intResultatCompte = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        'Test si le groupe existe et si c'est un enregistrement ou une modif
        intresultatgroupe = TestEnregistrerGroupes()

        If intresultatgroupe = 3 Then
            intIdCompte = intIdCompteTemp
            intIdBenef = intIdBenefTemp
            intIdBanque = intIdBanqueTemp
            Return False
        End If

        '----------------------------------------------
        '   Enregistrement dans la base
        '----------------------------------------------

        'Enregistre la banque
        If intResultatBanque = 1 Then
            ' The bank is written first because AjouterBanque stores the new ID_BANQUE in
            ' intIdBanque, which ModifierCompte writes into the account row.
            blnReussi = ModifierBanque()
        ElseIf intResultatBanque = 2 Then
            blnReussi = AjouterBanque()
        End If
        If Not blnReussi Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistre le bénéficiaire
        If intResultatBeneficiaire = 1 Then
            ' The beneficiary is written before the account because ModifierCompte selects the
            ' account row by intIdBenef.
            blnReussi = ModifierBeneficiaire()
        ElseIf intResultatBeneficiaire = 2 Then
            blnReussi = AjouterBeneficiaire()
        End If
        If Not blnReussi Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistre ou modifie dans SOCIETE_BENEF
        If blnAjouterBenefASocieteSelectionnee Then
            blnReussi = AjouterSocieteBenef()
        End If
        If Not blnReussi Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistre le compte
        If intResultatCompte = 1 Then
            blnReussi = ModifierCompte()
        ElseIf intResultatCompte = 2 Then
            blnReussi = AjouterCompte()
        End If
        If Not blnReussi Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        'Enregistre le groupe
        If intresultatgroupe = 1 Then
            ' With 1 as the only success value, EnregistrerGroupes runs on every save that reaches
            ' this point.
            blnReussi = EnregistrerGroupes()
        End If
        If Not blnReussi Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If
        Return blnReussi
    End Function
    ''' <summary>
    ''' Returns 1 to update an existing bank once it is locked, 2 to insert, 3 to abort, and 0 when
    ''' the known bank's fields are unchanged.
    ''' </summary>
    Private Function TestEnregistrerBanque() As Integer
        'Cette fonction teste s'il faut enregistrer un enregistrement dans la banque ou le modifier.

        'Déclarations
        Dim rpbMessage As DialogResult

        If Not VirementsInternationaux.VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) Then 'Passage par ref de objTableTemp
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        'S'il existe déjà un enregistrement dans la base
        If Not objTableTemp.Rows.Count = 0 Then

            If Not intIdBanque = -1 Then
                Dim t() As String
                Dim intI As Integer
                Dim strIban As String

                strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

                ' The t array follows the layout of donnees: 0–8 beneficiary fields, 9 agency, 10
                ' IBAN, 11 bank name, and 12–16 bank country, addresses and BIC. Only 11–16 are
                ' compared here.
                t = New String(16) {}

                t(0) = cbosCodeBenef.Text
                t(1) = txtRaisonSociale.Text
                t(2) = txtAdresse1.Text
                t(3) = txtAdresse2.Text
                t(4) = txtAdresse3.Text
                t(5) = cboCodePays.SelectedValue
                t(6) = txtIdentification.Text
                t(7) = txtnumTelephone.Text
                t(8) = txtMail.Text
                t(9) = cbosCompte.Text
                t(10) = strIban
                t(11) = cbosBanque.Text
                t(12) = cboCodePaysBanque.SelectedValue
                t(13) = txtAdresseBanque1.Text
                t(14) = txtAdresseBanque2.Text
                t(15) = txtAdresseBanque3.Text
                t(16) = txtCodeBic.Text

                'Teste s'il y a changement de champs non répétés pour poser la question
                For intI = 11 To 16
                    'S'il y a eu un changement, 
                    If Not donnees(intI) = t(intI) Then
                        'Demande à l'utilisateur s'il veut modifier la banque
                        rpbMessage = Alerte1.AlerteAfficherMessage(6503, "", "", "")
                        ' This repaints the part of the form the message box covered before the
                        ' lock call.
                        Me.Refresh()
                        Select Case rpbMessage
                            Case MsgBoxResult.Yes
                                'Verrouiller la banque
                                If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_BANQUE")), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                    Return 1
                                Else
                                    Alerte1.AlerteAfficherMessage(8835, "", "", "")
                                    Return 3
                                End If
                            Case MsgBoxResult.No
                                Return 3
                        End Select
                    End If
                Next

            Else
                'IdBanque=-1

                'Demande à l'utilisateur s'il veut modifier la banque
                rpbMessage = Alerte1.AlerteAfficherMessage(6503, "", "", "")
                ' With no bank id but a bank of that name in the base, the user is asked whether
                ' to modify it. On Yes its id is adopted, so ModifierBanque updates it rather than
                ' inserting a second bank.
                Select Case rpbMessage
                    Case MsgBoxResult.Yes
                        'Verrouiller la banque
                        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_BANQUE")), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                            intIdBanque = CInt(objTableTemp.Rows(0).Item("ID_BANQUE"))
                            Return 1
                        Else
                            Alerte1.AlerteAfficherMessage(8835, "", "", "")
                            Return 3
                        End If
                    Case MsgBoxResult.No
                        Return 3
                End Select
            End If

        Else
            'Si la banque n'existe pas dans la base, demande si enregistrement
            Return 2
        End If
        ' Reached when no bank field changed, so Enregistrer writes nothing for the bank.
        Return 0
    End Function
    ''' <summary>
    ''' Returns 1 to update once locked, 2 to insert, 3 to abort, 0 when unchanged, and 4 when the
    ''' user declines reusing the beneficiary already in the selected company.
    ''' </summary>
    Private Function TestEnregistrerBeneficiaire() As Integer
        'Cette fonction teste s'il faut enregistrer un enregistrement dans la table beneficiaire 
        'ou le modifier.
        'Déclarations
        Dim rpbMessage As DialogResult

        If Not VirementsInternationaux.VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) Then 'Passage par ref de objTableTemp
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If

        'S'il existe déjà un enregistrement dans la base
        If Not objTableTemp.Rows.Count = 0 Then

            If Not intIdBenef = -1 Then

                Dim t() As String
                Dim intI As Integer
                Dim strIban As String

                strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text
                ' Only indices 0–8, the beneficiary fields, are compared below, and the first
                ' difference decides.
                t = New String(16) {}

                t(0) = cbosCodeBenef.Text
                t(1) = txtRaisonSociale.Text
                t(2) = txtAdresse1.Text
                t(3) = txtAdresse2.Text
                t(4) = txtAdresse3.Text
                t(5) = cboCodePays.SelectedValue
                t(6) = txtIdentification.Text
                t(7) = txtnumTelephone.Text
                t(8) = txtMail.Text
                t(9) = cbosCompte.Text
                t(10) = strIban
                t(11) = cbosBanque.Text
                t(12) = cboCodePaysBanque.SelectedValue
                t(13) = txtAdresseBanque1.Text
                t(14) = txtAdresseBanque2.Text
                t(15) = txtAdresseBanque3.Text
                t(16) = txtCodeBic.Text

                'Teste s'il y a changement de champs non répétés pour poser la question
                For intI = 0 To 8
                    'S'il y a eu un changement, 
                    If Not donnees(intI) = t(intI) Then
                        'Effectue le test dans les autres sociétés éventuelles
                        If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        End If

                        Return 1
                    End If
                Next

            Else
                Dim strSelection As String
                Dim laDRLigne As DataRow()
                ' This keeps, among the rows found by code, those belonging to the selected
                ' company.
                strSelection = "SOC_CODE = " & General.gintSocieteSelectionne & ""

                'Teste si le bénéficiaire n'existe pas déjà dans la société sélectionnée
                laDRLigne = objTableTemp.Select(strSelection, "SOC_CODE ASC", DataViewRowState.CurrentRows)
                If Not laDRLigne Is Nothing And Not laDRLigne.Length = 0 Then
                    rpbMessage = Alerte1.AlerteAfficherMessage(7302, "", "", "")
                    Me.Refresh()
                    Select Case rpbMessage
                        Case MsgBoxResult.Yes
                            'Verrouiller le bénéficiaire
                            If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_BENEF")), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                                'Effectue le test dans les autres sociétés éventuelles
                                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                    Return 3
                                End If
                                intIdBenef = CInt(objTableTemp.Rows(0).Item("ID_BENEF"))
                                Return 1
                            Else
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3
                            End If
                        Case MsgBoxResult.No
                            ' No takes the existing beneficiary's id and skips writing the
                            ' beneficiary, while Enregistrer goes on with the account.
                            intIdBenef = CInt(laDRLigne(0).Item("ID_BENEF"))
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If

                ' Reached only when the beneficiary exists solely in other companies. The first
                ' row's company name goes into the question, with "(inconnue)" when SOC_CODE is
                ' null or the lookup returns no row.
                Dim objRowTemp As DataRow = objTableTemp.Rows(0)
                Dim strNomSociete As String = "(inconnue)"
                Dim strRequete As String
                Dim objTableTemp2 As DataTable

                If Not objRowTemp.Item("SOC_CODE") Is DBNull.Value Then
                    strRequete = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & objRowTemp.Item("SOC_CODE").ToString & ";"
                    objTableTemp2 = Nothing
                    objTableTemp2 = BaseDeDonnees.RecupererDonneesBase(strRequete, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                    If Not objTableTemp2 Is Nothing AndAlso Not objTableTemp2.Rows.Count = 0 Then
                        strNomSociete = CStr(objTableTemp2.Rows(0).Item("SOC_NOM"))
                    End If
                End If

                rpbMessage = Alerte1.AlerteAfficherMessage(6512, strNomSociete, "", "")
                If rpbMessage = MsgBoxResult.Yes Then
                    'Verrouiller le bénéficiaire
                    If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0).Item("ID_BENEF")), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) Then
                        'Effectue le test dans les autres sociétés éventuelles
                        If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                            Return 3
                        End If
                        intIdBenef = CInt(objTableTemp.Rows(0).Item("ID_BENEF"))
                        ' This makes Enregistrer link the adopted beneficiary to the selected
                        ' company through AjouterSocieteBenef.
                        blnAjouterBenefASocieteSelectionnee = True
                        Return 1
                    Else
                        Alerte1.AlerteAfficherMessage(8832, "", "", "")
                        Return 3
                    End If
                Else
                    Return 3
                End If
            End If
        Else
            'Si le bénéficiaire n'existe pas dans la base, demande si enregistrement
            Return 2
        End If
        Return 0
    End Function

    Private Function TestEnregistrerCompte() As Integer

        Dim strIban As String
        Dim intIdCompteTemp As Integer
        Dim t() As String
        Dim intI As Integer

        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        'S'il s'agit d'une modification
        If Not intIdCompte = -1 Then
            'Effectue un test approfondi pour savoir si modification nécessaire

            t = New String(16) {}
            t(0) = cbosCodeBenef.Text
            t(1) = txtRaisonSociale.Text
            t(2) = txtAdresse1.Text
            t(3) = txtAdresse2.Text
            t(4) = txtAdresse3.Text
            t(5) = cboCodePays.SelectedValue
            t(6) = txtIdentification.Text
            t(7) = txtnumTelephone.Text
            t(8) = txtMail.Text
            t(9) = cbosCompte.Text
            t(10) = strIban
            t(11) = cbosBanque.Text
            t(12) = cboCodePaysBanque.SelectedValue
            t(13) = txtAdresseBanque1.Text
            t(14) = txtAdresseBanque2.Text
            t(15) = txtAdresseBanque3.Text
            t(16) = txtCodeBic.Text


            ' Agency, IBAN and bank name are compared, since a bank change alters the ID_BANQUE
            ' written into the account row.
            For intI = 9 To 11
                If Not donnees(intI) = t(intI) Then
                    'Effectue le test dans les autres sociétés éventuelles
                    If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                        Return 3
                    End If
                    'Teste si un autre compte de l'IBAN saisi existe déjà dans la base
                    If Not VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                        Return 3
                    End If

                    Return 1

                End If
            Next

        Else
            'Si c'est un enregistrement, teste si le compte existe
            If Not objTableTemp.Rows.Count = 0 Then
                ' Here objTableTemp still holds the rows found by the beneficiary test. A matching
                ' agency means the account is reused (1); otherwise it is inserted (2). Every path
                ' also passes the duplicate IBAN check.
                Dim strSelection As String
                Dim laDRLigne As DataRow()

                'Effectue le test dans les autres sociétés éventuelles
                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                End If

                'Si le compte existe dans la base, récupère son code
                strSelection = "DOB_AGENCE = '" & Replace(cbosCompte.Text, "'", "''") & "'"
                laDRLigne = objTableTemp.Select(strSelection, "DOB_AGENCE", DataViewRowState.CurrentRows)

                If Not laDRLigne Is Nothing And Not laDRLigne.Length = 0 Then
                    ' Adopting the existing account code makes ModifierCompte update that row
                    ' instead of inserting another.
                    intIdCompte = laDRLigne(0).Item("DOB_CODE")
                    'Si c'est un enregistrement, teste si le compte existe déjà
                    If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                        Return 1
                    Else
                        Return 3
                    End If
                Else
                    'Demande à l'utilisateur s'il veut enregistrer le compte du bénéficiaire
                    If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                        Return 2
                    Else
                        Return 3
                    End If
                End If
            Else
                'Demande à l'utilisateur s'il veut enregistrer le compte du bénéficiaire
                If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(strIban, intIdCompte) Then
                    Return 2
                Else
                    Return 3
                End If
            End If
        End If

        'Si on en est arrivé là c'est qu'il y a eu une erreur
        Return 0
    End Function

    ''' <summary>
    ''' Returns only 1 or 3, so the group line is rewritten on every save unless the user refuses.
    ''' </summary>
    Private Function TestEnregistrerGroupes() As Integer

        'S'il y avait déjà un compte avec cet IBAN dans la base 
        If Not objTableTemp Is Nothing Then
            If Not objTableTemp.Rows.Count = 0 Then
                'Effectue le test dans les autres sociétés éventuelles
                If Not General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                    Return 3
                End If
            End If
        End If

        Return 1
    End Function

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Gestion du passage automatique à un autre champ lorsque l'on tape sur entrée
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
        ' KeyDown runs before KeyPress, so on Ctrl+C this sets the flag and Form_KeyPress then
        ' clears it. Only the immediate base type's name is compared, so only controls deriving
        ' directly from a class named ComboBox count.
        If e.KeyCode <> Keys.Enter AndAlso e.KeyCode <> Keys.Enter AndAlso ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            'Au cas où une combo modifiée ait le focus lorsque l'on tape sur Ctrl C, activer le rafraichissement
            blnActiverEventCboLeave = True
        End If
    End Sub
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 3 is what Ctrl+C produces in KeyPress.
        If Asc(e.KeyChar) = 3 AndAlso ActiveControl.GetType.BaseType.Name = "ComboBox" Then 'Touches Ctrl C
            'Au cas où une combo modifiée ait le focus lorsque l'on tape sur Ctrl C, annuler l'activation du rafraichissement
            blnActiverEventCboLeave = False
        End If
    End Sub
#End Region

End Class
