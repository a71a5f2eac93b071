' Saves a SEPA credit transfer from the form's fields. Enregistrer first runs the checks
' (TestMajDomiciliation, then beneficiary, account, transfer and ultimate creditor), each
' returning a code where 1 means modify, 2 add, 3 cancel and the remaining values leave that part
' as it is; only then does it perform the writes in a fixed order. The Ajouter/Modifier functions
' build INSERT or UPDATE text for CREDIT_TRANSFERT by concatenating control values and run it
' through ExecuterRequete on ModuleSEPACreditTransfert.BDD. The steps share state through form
' fields: intIdBenef, intIdCompte, intIdBanque and intIdVir identify the rows involved, and
' objTableTemp carries query results between steps. After an insert, the new CT_NUM is found by
' re-querying and kept in intIdVir so later updates target that row.
Option Strict Off
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.Data
Imports DevExpress.XtraCharts
Imports Microsoft.VisualBasic
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Devises
Imports TurboDLL.Paie
Imports TurboDLL.OutilsVB
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports ControlUtil

Partial Public Class FormCreditTransfert
    Inherits XtraForm

#Region "Ajouter"


    ' Ajouter execution d'un nouveau paiement
    Private Function AjouterCreditTransfert() As Boolean

        ' Inserts one CREDIT_TRANSFERT row and then recovers its CT_NUM into intIdVir. Returns
        ' False if ExecuterRequete returns 0 or the follow-up lookup finds nothing. Text fields
        ' appended without an explicit Replace rely on Enregistrer having doubled their
        ' apostrophes beforehand.
        Dim strRequete As String
        Dim strRequeteTest As String
        Dim strIbanPropre As String
        Dim montantSansSeparateurDecimal As String

        ' Récupération de l'Iban
        strIbanPropre = RecupererIban()

        ' The column list and the VALUES appended below must stay in the same order. Each optional
        ' field still contributes either a quoted value or NULL so the counts match.
        strRequete = "INSERT INTO CREDIT_TRANSFERT ( SOC_CODE, DOB_CODE, BENEF_CODE, ID_BENEF, CT_RS, CT_AD1, CT_AD2, " & _
                    "CT_BENEF_CODEPAYS, CT_BENEF_REF, CT_BENEF_MAIL, CT_AGENCE, ID_BANQUE, CT_BQE_NOM, CT_BQE_CODEPAYS, " & _
                    "CT_BQE_BIC, CT_REPERE, CT_IBAN, CT_MONTANT, CT_DEVISE, CT_REF_ID, CT_RI, CT_ECO, CT_CODEPAYS_BDF, CT_EXECUTION"

        ' ULTCDT_RS is added only when the ultimate-creditor option is on and the combo holds a
        ' real choice rather than empty text or its placeholder prompt. The identical test near
        ' the end appends the matching value, keeping columns and values aligned.
        If gintUltimate = 1 _
        And (Not cbosUltimateCreditor.Text = Nothing AndAlso Not cbosUltimateCreditor.Text = "" AndAlso Not cbosUltimateCreditor.Text = "- Sélectionnez un Bénéficiaire final -") Then
            strRequete &= ", ULTCDT_RS"
        End If

        strRequete &= ") VALUES ( '" & gintSocieteSelectionne & "', '" & intIdCompte & "', '" & Replace(cbosCodeBenef.Text, "'", "''") & "', '" & intIdBenef & "', '" & txtRaisonSociale.Text & "',"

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

        strRequete &= "'" & TransformeCStr((cboCodePays.SelectedValue), False, True) & "', "

        If txtReferenceBenef.Text <> "" Then
            strRequete &= "'" & txtReferenceBenef.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        If txtMail.Text <> "" Then
            strRequete &= "'" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequete &= "NULL, "
        End If

        strRequete &= "'" & cbosCompte.strDoubleApostrophe & "', '" & intIdBanque.ToString & "', "

        If IsEmpty(txtNomBanque.Text, True) Then
            strRequete &= "' '," ' champs non désactivé et non obligatoire, mais obligatoire en BDD
        Else
            ' A non-empty bank name is cut to its first 70 characters before its apostrophes are
            ' doubled.
            strRequete &= "'" & Replace(Strings.Left(txtNomBanque.Text, 70), "'", "''") & "', "
        End If

        strRequete &= "'" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" & Replace(txtCodeBic.Text, "'", "''") & "', "

        ' CT_REPERE takes the filter combo's text only when the filter box is ticked; otherwise it
        ' is NULL.
        If chkFiltre.Checked = True Then
            strRequete &= "'" & Replace(cboFiltre.Text, "'", "''") & "', "
        Else
            strRequete &= "NULL, "
        End If

        montantSansSeparateurDecimal = FormaterMontantSQL(txtMontant.getTextbox.Text)

        ' The amount from getMontant goes in unquoted, and the currency is fixed to EUR here.
        strRequete &= "'" & Replace(strIbanPropre, "'", "''") & "', " & txtMontant.getMontant & ", 'EUR', '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            strRequete &= "'" & txtMotif1.Text & "', "
        Else
            strRequete &= "NULL, "
        End If

        ' A cboEco value of "0" is written as NULL instead of a code.
        If TransformeCStr((cboEco.SelectedValue), False, True) <> "0" Then
            strRequete &= "'" & TransformeCStr((cboEco.SelectedValue), False, True) & "', "
        Else
            strRequete &= "NULL, "
        End If

        ' cboPaysBDF becomes NULL when its value is "0" or empty.
        If TransformeCStr((cboPaysBDF.SelectedValue), False, True) <> "0" AndAlso TransformeCStr((cboPaysBDF.SelectedValue), False, True) <> Nothing Then
            strRequete &= "'" & TransformeCStr((cboPaysBDF.SelectedValue), False, True) & "', "
        Else
            strRequete &= "NULL, "
        End If

        ' Without a ticked execution date the column is NULL. Otherwise FormaterDate's text is
        ' appended as-is, with no quotes added here.
        If chkDateExecution.Checked = True Then
            strRequete &= FormaterDate(dtpDateExecution.DateTime, False)
        Else
            strRequete &= "NULL"
        End If

        If gintUltimate = 1 _
        And (Not cbosUltimateCreditor.Text = Nothing AndAlso Not cbosUltimateCreditor.Text = "" AndAlso Not cbosUltimateCreditor.Text = "- Sélectionnez un Bénéficiaire final -") Then
            strRequete &= ", '" & Replace(cbosUltimateCreditor.Text, "'", "''") & "'"
        End If

        strRequete &= ") ; "

        ' A 0 from ExecuterRequete is treated as failure, and no lookup of the new number is
        ' attempted.
        If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        ' Finds the row just inserted by matching the same beneficiary, company, account, amount
        ' and, if set, execution date, while excluding the transfer already in intIdVir. ORDER BY
        ' CT_NUM DESC puts the highest number first. For example, if rows 41 and 57 match,
        ' intIdVir becomes 57.
        strRequeteTest = "SELECT CT_NUM, CT_EXECUTION from CREDIT_TRANSFERT Where ID_BENEF = " & intIdBenef.ToString & _
        " AND CT_NUM <> " & intIdVir.ToString & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "

        ' When no account is selected (-1), the lookup matches DOB_CODE '0'.
        If intIdCompte <> -1 Then
            strRequeteTest &= "DOB_CODE = " & intIdCompte & " AND "
        Else
            strRequeteTest &= "DOB_CODE = '0' AND "
        End If

        If chkDateExecution.Checked = True Then
            strRequeteTest &= " CT_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False) & " AND "
        Else

        End If

        strRequeteTest &= "CT_MONTANT = " & txtMontant.getMontant & " ORDER BY CT_NUM DESC; "

        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(strRequeteTest, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' A failed query or no match returns False and leaves intIdVir unchanged.
        If objTableTemp Is Nothing Then
            Return False
        ElseIf objTableTemp.Rows.Count = 0 Then
            Return False
        End If

        intIdVir = objTableTemp.Rows(0)("CT_NUM")

        Return True

    End Function

    ' Modifier le virement ciblé par l'utilisateur dans la base de données
    Private Function ModifierCreditTransfert() As Boolean

        ' Rewrites the transfer identified by intIdVir with the current form values, leaving
        ' ULTCDT_RS to ModifierUltimateCreditor. Returns False only when ExecuterRequete returns
        ' 0.
        Dim strRequete As String
        Dim strIbanPropre As String

        ' Récupération de l'Iban
        strIbanPropre = RecupererIban()

        strRequete = "UPDATE CREDIT_TRANSFERT SET SOC_CODE = '" & gintSocieteSelectionne & "', "

        ' An unselected account (-1) is stored as DOB_CODE '0'.
        If intIdCompte <> -1 Then
            strRequete &= "DOB_CODE = '" & intIdCompte & "', "
        Else
            strRequete &= "DOB_CODE = '0', "
        End If


        strRequete &= "BENEF_CODE = '" & Replace(cbosCodeBenef.Text, "'", "''") & "', ID_BENEF= '" & intIdBenef & "', CT_RS= '" & txtRaisonSociale.Text & "', "

        If txtAdresse1.Text <> "" Then
            strRequete &= "CT_AD1= '" & txtAdresse1.Text & "', "
        Else
            strRequete &= "CT_AD1= NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            strRequete &= "CT_AD2= '" & txtAdresse2.Text & "', "
        Else
            strRequete &= "CT_AD2= NULL, "
        End If

        strRequete &= "CT_BENEF_CODEPAYS= '" & TransformeCStr((cboCodePays.SelectedValue), False, True) & "', "

        If txtMail.Text <> "" Then
            strRequete &= "CT_BENEF_MAIL= '" & Replace(txtMail.Text, "'", "''") & "', "
        Else
            strRequete &= "CT_BENEF_MAIL= NULL, "
        End If

        If txtReferenceBenef.Text <> "" Then
            strRequete &= "CT_BENEF_REF= '" & txtReferenceBenef.Text & "', "
        Else
            strRequete &= "CT_BENEF_REF= NULL, "
        End If

        If TransformeCStr((cboEco.SelectedValue), False, True) <> "0" Then
            strRequete &= "CT_ECO ='" & TransformeCStr((cboEco.SelectedValue), False, True) & "', "
        Else
            strRequete &= "CT_ECO = NULL, "
        End If

        If TransformeCStr((cboPaysBDF.SelectedValue), False, True) <> "0" AndAlso TransformeCStr((cboPaysBDF.SelectedValue), False, True) <> Nothing Then
            strRequete &= "CT_CODEPAYS_BDF= '" & TransformeCStr((cboPaysBDF.SelectedValue), False, True) & "', "
        Else
            strRequete &= "CT_CODEPAYS_BDF= NULL, "
        End If

        ' The bank name is truncated to 70 characters, the amount is unquoted and the currency is
        ' fixed to EUR.
        strRequete &= "CT_AGENCE= '" & Replace(cbosCompte.Text, "'", "''") & "', " & _
            "ID_BANQUE = '" & intIdBanque.ToString & "', " & _
            "CT_BQE_NOM = '" & Replace(Strings.Left(txtNomBanque.Text, 70), "'", "''") & "', " & _
            "CT_BQE_CODEPAYS= '" & TransformeCStr((cboCodePaysBanque.SelectedValue), False, True) & "', " & _
            "CT_BQE_BIC= '" & Replace(txtCodeBic.Text, "'", "''") & "', " & _
            "CT_IBAN= '" & Replace(strIbanPropre, "'", "''") & "', " & _
            "CT_MONTANT= " & txtMontant.getMontant & ", " & _
            "CT_DEVISE = 'EUR', " & _
            "CT_REF_ID= '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            strRequete &= "CT_RI= '" & txtMotif1.Text & "', "
        Else
            strRequete &= "CT_RI= NULL, "
        End If

        If chkDateExecution.Checked = True Then
            strRequete &= "CT_EXECUTION= " & FormaterDate(dtpDateExecution.DateTime, False) & " "
        Else
            strRequete &= "CT_EXECUTION=NULL "
        End If

        ' The WHERE on CT_NUM limits the update to a single transfer, so intIdVir must already
        ' hold its number.
        strRequete &= "WHERE CT_NUM=" & intIdVir & ";"

        If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True

    End Function

    Private Function ModifierUltimateCreditor() As Boolean

        ' Writes only ULTCDT_RS for transfer intIdVir. When the option is off or no real creditor
        ' is picked, it returns True without touching the database, so the column keeps its
        ' previous value.
        Dim strRequete As String

        If gintUltimate = 1 _
        And (Not cbosUltimateCreditor.Text = Nothing AndAlso Not cbosUltimateCreditor.Text = "" AndAlso Not cbosUltimateCreditor.Text = "- Sélectionnez un Bénéficiaire final -") Then

            strRequete = "UPDATE CREDIT_TRANSFERT SET ULTCDT_RS = '" & Replace(cbosUltimateCreditor.Text, "'", "''") & "' "
            strRequete &= "WHERE CT_NUM=" & intIdVir & ";"
            If ExecuterRequete(strRequete, ModuleSEPACreditTransfert.BDD, True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            End If

            Return True
        Else
            Return True
        End If

    End Function

    Private Function Enregistrer() As Boolean

        ' Runs all the checks before any write, so that a cancel (code 3) leaves the database
        ' untouched. The ids saved below are put back on cancel because the checks may change
        ' intIdBenef, intIdCompte or intIdBanque.
        Dim blnContinuerTest As Boolean
        Dim blnContinuer As Boolean = True
        Dim intResultatTestBenef As Integer
        Dim intResultatTestCompte As Integer
        Dim intResultatTestCT As Integer
        Dim intResultatTestUltCRE As Integer
        Dim intSauvegardeIdCompte As Integer
        Dim intSauvegardeIdBenef As Integer
        Dim intSauvegardeIdBanque As Integer

        intSauvegardeIdCompte = intIdCompte
        intSauvegardeIdBenef = intIdBenef
        intSauvegardeIdBanque = intIdBanque

        ' blnPoserQuestion is reset on every save before the checks pass it to
        ' GeneralConfirmerModifSiPlusieursSocietes. blnActiverEventCboSelectChanged is cleared
        ' while TestMajDomiciliation runs.
        blnPoserQuestion = True
        blnActiverEventCboSelectChanged = False

        blnContinuerTest = TestMajDomiciliation()

        If blnContinuerTest = False Then
            Return False
        End If

        blnActiverEventCboSelectChanged = True

        ' Each check returns 1 to modify, 2 to add or 3 to cancel; any other value, such as 0 or
        ' 4, writes nothing for that part.
        intResultatTestBenef = TestEnregistrerBeneficiaire()

        If intResultatTestBenef = 3 Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        intResultatTestCompte = TestEnregistrerCompte()

        If intResultatTestCompte = 3 Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        intResultatTestCT = TestEnregistrerCreditTransfert()

        If intResultatTestCT = 3 Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        intResultatTestUltCRE = TestEnregistrerUltimateCreditor()

        If intResultatTestUltCRE = 3 Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        ' Snapshot of the raw texts. The Finally block restores them so the doubled apostrophes
        ' used for SQL never stay on screen, even after an early Return. For example, O'Neil is
        ' sent as O''Neil and shown again as O'Neil.
        Dim strSaisie() As String = New String() {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, _
            txtReferenceBenef.Text, txtReferencePaiement.Text, txtMotif1.Text}
        Try

        ' correction des ' par ''
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtReferenceBenef.Text = txtReferenceBenef.strDoubleApostrophe
        txtReferencePaiement.Text = txtReferencePaiement.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe

        ' The bank step runs first, then the beneficiary, company link, account and transfer,
        ' since the transfer SQL reads intIdBenef, intIdCompte and intIdBanque. Any step returning
        ' False shows message 8124 and stops the remaining steps.
        blnContinuer = AjouterCreationBanque()


        If blnContinuer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intResultatTestBenef = 1 Then

            blnContinuer = ModifierBeneficiaire()

        ElseIf intResultatTestBenef = 2 Then

            blnContinuer = AjouterBeneficiaire()

        End If

        If Not blnContinuer Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' Set True in TestEnregistrerBeneficiaire when a beneficiary known only in another company
        ' is adopted.
        If blnAjouterBenefASocieteSelectionnee = True Then

            blnContinuer = AjouterSocieteBenef()

        End If

        If blnContinuer = False Then

            Alerte1.AlerteAfficherMessage(8124, "", "", "")

            Return False
        End If

        If intResultatTestCompte = 1 Then

            blnContinuer = ModifierCompte()

        ElseIf intResultatTestCompte = 2 Then

            blnContinuer = AjouterCompte()

        End If


        If blnContinuer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The transfer is added or modified according to its check. ModifierUltimateCreditor runs
        ' only when that code was 1 and every earlier write succeeded.
        If intResultatTestCT = 1 Then

            blnContinuer = ModifierCreditTransfert()

        ElseIf intResultatTestCT = 2 Then

            blnContinuer = AjouterCreditTransfert()

        End If

        If intResultatTestUltCRE = 1 AndAlso blnContinuer Then

            blnContinuer = ModifierUltimateCreditor()

        End If

        If blnContinuer = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnContinuer
        Finally
            txtRaisonSociale.Text = strSaisie(0)
            txtAdresse1.Text = strSaisie(1)
            txtAdresse2.Text = strSaisie(2)
            txtReferenceBenef.Text = strSaisie(3)
            txtReferencePaiement.Text = strSaisie(4)
            txtMotif1.Text = strSaisie(5)
        End Try

    End Function

    Private Function TestEnregistrerBeneficiaire() As Integer

        ' Decides what to do with the beneficiary: 0 nothing changed, 1 modify, 2 add, 3 cancel, 4
        ' keep the stored record unchanged. SCTTestPresenceBaseBeneficiaire fills objTableTemp
        ' with matching records; if it returns False, message 8124 is shown and 3 is returned.
        Dim intResultat As Integer
        Dim strIbanPropre As String
        Dim intBoucle As Integer
        Dim strId() As String
        Dim objLigneBenef() As DataRow
        Dim strCritere As String
        Dim strChampTrie As String
        Dim intResultat1 As DialogResult
        Dim intResultat2 As DialogResult
        Dim intResultat3 As MsgBoxResult
        Dim strNomSociete As String
        Dim objTable1 As DataTable
        Dim objLigneTest As DataRow
        Dim strRequete1 As String

        If CreditTransfert.SCTTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, cbosCodeBenef.Text) Then

            ' No matching record means a new beneficiary, so the result is 2.
            If objTableTemp.Rows.Count <> 0 Then

                ' A loaded beneficiary (intIdBenef not -1) is compared with donnees on the first
                ' seven form values: code, name, both addresses, country, mail and reference.
                If intIdBenef <> -1 Then

                    strIbanPropre = RecupererIban.Trim

                    strId = New String() {cbosCodeBenef.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, _
                    txtMail.Text, txtReferenceBenef.Text, cbosCompte.Text, strIbanPropre, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, _
                    txtCodeBic.Text, txtMontant.getMontant, txtReferencePaiement.Text, txtMotif1.Text, dtpDateExecution.DateTime, chkDateExecution.Checked, _
                    cboPaysBDF.SelectedValue, cboEco.SelectedValue}

                    ' The loop stops at the first difference, so the user is asked only once. If
                    ' all seven values match, the loop ends and 0 is returned.
                    For intBoucle = 0 To 6

                        If donnees(intBoucle) <> strId(intBoucle) Then

                            intResultat1 = CType(Alerte1.AlerteAfficherMessage(7104, "", "", ""), DialogResult)
                            ' Repaints the form after the message box closes.
                            Refresh()

                            Select Case intResultat1

                                Case DialogResult.Yes

                                    ' Yes still needs confirmation when the record is shared by
                                    ' several companies, and a refusal cancels.
                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                        Return 3
                                    Else
                                        Return 1
                                    End If

                                Case DialogResult.No

                                    ' No keeps the stored beneficiary as it is.
                                    Return 4

                                Case Else

                                    Return 3

                            End Select

                        End If

                    Next

                Else

                    ' No id is loaded but the code exists, so this looks for a record belonging to
                    ' the selected company.
                    strCritere = "SOC_CODE = " & gintSocieteSelectionne & ""
                    strChampTrie = "SOC_CODE ASC"

                    objLigneBenef = objTableTemp.Select(strCritere, strChampTrie, DataViewRowState.CurrentRows)

                    ' Length is used as a condition, so any match counts as true.
                    If Not objLigneBenef Is Nothing AndAlso objLigneBenef.Length Then

                        intResultat2 = CType(Alerte1.AlerteAfficherMessage(7302, "", "", ""), DialogResult)
                        Refresh()

                        Select Case intResultat2

                            Case DialogResult.Yes

                                ' Modifying requires locking the beneficiary for this user. If the
                                ' lock fails, message 8832 is shown and the save is cancelled.
                                If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1) = True Then

                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                        Return 3
                                    Else
                                        intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                        Return 1
                                    End If
                                Else
                                    Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If

                            Case DialogResult.No

                                ' No adopts the matching record's id without modifying it.
                                intIdBenef = objLigneBenef(0)("ID_BENEF")
                                Return 4

                            Case Else
                                Return 3
                        End Select
                    Else

                        ' The code exists only under other companies. The first record's company
                        ' name is shown in message 6512, or (inconnue) when its SOC_CODE is null
                        ' or not found.
                        objLigneTest = objTableTemp.Rows(0)

                        strNomSociete = "(inconnue)"

                        If objLigneTest("SOC_CODE") IsNot System.DBNull.Value Then

                            strRequete1 = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & objLigneTest("SOC_CODE").ToString & ";"

                            objTable1 = Nothing
                            objTable1 = RecupererDonneesBase(strRequete1, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

                            If Not objTable1 Is Nothing AndAlso Not objTable1.Rows.Count = 0 Then

                                strNomSociete = objTable1.Rows(0)("SOC_NOM")

                            End If
                        End If

                        intResultat3 = Alerte1.AlerteAfficherMessage(6512, strNomSociete, "", "")

                        If intResultat3 = MsgBoxResult.Yes Then

                            If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BENEF_SCT, 0, -1) = True Then

                                If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) Then
                                    Return 3
                                Else

                                    ' Adopting the record also flags it to be linked to the
                                    ' selected company later in Enregistrer.
                                    intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                    blnAjouterBenefASocieteSelectionnee = True

                                    Return 1
                                End If
                            Else
                                Alerte1.AlerteAfficherMessage(8832, "", "", "")
                                Return 3

                            End If

                        Else

                            Return 3

                        End If

                    End If

                End If

            Else

                Return 2
            End If

        Else

            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3

        End If

        ' Reached only when the loaded beneficiary matches the form on all seven compared values.
        intResultat = 0

        Return intResultat

    End Function

#End Region

End Class
