' Saves the European transfer form to the database. Enregistrer first asks TestEnregistrerBanque,
' TestEnregistrerBeneficiaire, TestEnregistrerCompte and TestEnregistrerVirement for an action
' code (0 nothing, 1 modify, 2 add, 3 cancel, 4 overwrite), and only then performs the writes in a
' fixed order: bank, beneficiary, company-beneficiary link, account, transfer. The write methods
' build SQL text from the form controls, double quotes through EchapperSql and run it with
' ExecuterRequete against the VIREUR module database. State is shared through the form fields
' intIdBanque, intIdBenef, intIdCompte, intIdVir, objTableTemp and blnPoserQuestion, which the
' tests may change and the writes then read.
Imports ADODB
Imports System.Data.SqlClient
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Public Class FormVirementEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

#End Region

#Region "Fonctions/Sub propres au formulaire"
    ''' <summary>
    ''' Double les apostrophes d'un texte destiné à une requête SQL
    ''' </summary>
    Private Function EchapperSql(ByVal strValeur As String) As String
        ' Every single quote becomes two, so a value such as l'agence is written as l''agence and
        ' stays inside the surrounding '...' literal; Nothing or an empty string gives back an
        ' empty result through Replace.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Insère un nouveau virement international dans la base de données
    ''' </summary>
    ''' <returns>Booléen; vrai si l'ajout est validé; faux si l'utilisateur ne souhaite pas l'enregistrer</returns>
    ''' <remarks>---</remarks>
    ''' <history>La création        LE 15/11/2011</history>
    Private Function AjouterVirement() As Boolean

        Dim strSQL, strSQL2, strIban As String

        ' The IBAN is the plain concatenation of the nine input boxes with no separator;
        ' ModifierVirement and TestEnregistrerBanque build it the same way, so the stored value
        ' and the compared value have the same form.
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' The column list has 36 names and the VALUES part must give them in exactly the same
        ' order; ids are written as quoted strings, while the amount and the decimal count (fixed
        ' at 2) go in unquoted, with type '1' and currency 'EUR' fixed. The text ends after MOTIF4
        ' with a quote, comma and space, so each later piece starts directly with its own value.
        strSQL = "INSERT INTO VIREMENT ( " & _
            "SOC_CODE, " & _
            "DOB_CODE, " & _
            "BENEF_CODE, " & _
            "ID_BENEF, " & _
                     "VIR_RS, " & _
                     "VIR_AD1, " & _
                     "VIR_AD2, " & _
                     "VIR_AD3, " & _
                     "VIR_BENEF_CODEPAYS, " & _
                     "VIR_TEL, " & _
                     "VIR_IDNAT, " & _
                     "VIR_AGENCE, " & _
                     "ID_BANQUE, " & _
                     "VIR_BQE_NOM, " & _
                     "VIR_BQE_CODEPAYS, " & _
                     "VIR_BQE_AD1, " & _
                     "VIR_BQE_AD2, " & _
                     "VIR_BQE_AD3, " & _
                     "VIR_BQE_BIC, " & _
                     "VIR_IBAN, " & _
                     "VIR_TYPE, " & _
                     "VIR_MONTANT, " & _
                     "VIR_DEVISE, " & _
                     "VIR_NBDECIMALE, " & _
                     "VIR_REF_OPE, " & _
                     "VIR_MOTIF1, " & _
                     "VIR_MOTIF2, " & _
                     "VIR_MOTIF3, " & _
                     "VIR_MOTIF4, " & _
                     "VIR_EXECUTION, " & _
                     "VIR_REPERE, " & _
                     "VIR_CODEPAYS_BDF, " & _
                     "VIR_ECO, " & _
                     "VIR_FRAIS, " & _
                     "VIR_MODE_REG, " & _
                     "VIR_MODULE " & _
                   ") VALUES ( '" & _
                    General.gintSocieteSelectionne.ToString & "', '" & _
                    intIdCompte.ToString & "', '" & _
                    EchapperSql(cbosCodeBenef.Text) & "', '" & _
                    intIdBenef.ToString & "', '" & _
                    EchapperSql(txtRaisonSociale.Text) & "', '" & _
                    EchapperSql(txtAdresse1.Text) & "', '" & _
                    EchapperSql(txtAdresse2.Text) & "', '" & _
                    EchapperSql(txtAdresse3.Text) & "', '" & _
                    TransformeCStr(cboCodePays.SelectedValue, False) & "', '" & _
                    EchapperSql(txtnumTelephone.Text) & "', '" & _
                    EchapperSql(txtIdentification.Text) & "', '" & _
                    EchapperSql(cbosCompte.Text) & "', '" & _
                    intIdBanque.ToString & "', '" & _
                    EchapperSql(cbosBanque.Text) & "', '" & _
                    TransformeCStr(cboCodePaysBanque.SelectedValue, False) & "', '" & _
                    EchapperSql(txtAdresseBanque1.Text) & "', '" & _
                    EchapperSql(txtAdresseBanque2.Text) & "', '" & _
                    EchapperSql(txtAdresseBanque3.Text) & "', '" & _
                    EchapperSql(txtCodeBic.Text) & "', '" & _
                    EchapperSql(strIban) & "', '" & _
                    "1" & "', " & _
                    txtMontant.getMontant & ", '" & _
                    "EUR" & "', " & _
                    "2" & ", '" & _
                    EchapperSql(txtReference.Text) & "', '" & _
                    EchapperSql(txtMotif1.Text) & "', '" & _
                    EchapperSql(txtMotif2.Text) & "', '" & _
                    EchapperSql(txtMotif3.Text) & "', '" & _
                    EchapperSql(txtMotif4.Text) & "', "

        ' VIR_EXECUTION gets the FormaterDate text appended without quotes when the box is
        ' checked, otherwise a SQL NULL, so an unchecked date never stores the picker's value.
        If chkDateExecution.Checked = True Then
            strSQL = strSQL & FormaterDate(dtpDateExecution.DateTime) & ", "
        Else
            strSQL = strSQL & "NULL, "
        End If

        ' VIR_REPERE receives the filter combo text only when the filter is checked; otherwise an
        ' empty string is stored, not NULL.
        If chkFiltre.Checked = True Then
            strSQL = strSQL & "'" & EchapperSql(cboFiltre.Text) & "', "
        Else
            strSQL = strSQL & "'', "
        End If

        strSQL = strSQL & "'" & TransformeCStr(cboPaysBDF.SelectedValue, False) & "', "

        strSQL = strSQL & "'" & TransformeCStr(cboEco.SelectedValue, False) & "', "

        ' The last three values close the statement: fees, payment mode, and VIR_MODULE fixed at
        ' 1, the same value the UPDATE writes.
        strSQL = strSQL & _
                    "'" & TransformeCStr(cboFrais.SelectedValue, False) & "', " & _
                    "'" & TransformeCStr(cboModeReg.SelectedValue, False) & "', " & _
                    "1 );"


        ' On a failed insert, Exit Function leaves the Boolean at its default False, which
        ' Enregistrer reports with its alert.
        If ExecuterRequete(strSQL, ListeModule.ModuleVIREUR.BDD) = False Then Exit Function

        '########## REMONTER L'ID DU VIREMENT CREE ##########

        strSQL2 = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef & " AND " & _
                  "VIR_NUM <> " & intIdVir & " AND " & _
                  "SOC_CODE = " & gintSocieteSelectionne & " AND " & _
                  "DOB_CODE = " & intIdCompte & " AND "

        ' The new row's number is found again by a second query matching beneficiary, company,
        ' account and amount, excluding the current intIdVir; the execution date joins the filter
        ' only when it is checked, so an unchecked date matches rows of any date.
        If chkDateExecution.Checked = True Then
            strSQL2 = strSQL2 + " VIR_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime) & " AND "
        End If

        ' Sorting on VIR_NUM descending puts the highest matching number in Rows(0); for example
        ' if rows 12 and 15 both match, 15 is taken.
        strSQL2 = strSQL2 + "VIR_MONTANT = " & txtMontant.getMontant & " ORDER BY VIR_NUM DESC; "

        ' objTableTemp is a form-wide table also filled during the bank test, so its previous
        ' content is dropped before being reused here.
        objTableTemp = Nothing

        objTableTemp = RecupererDonneesBase(strSQL2, ListeModule.ModuleVIREUR.BDD)
        If objTableTemp Is Nothing Then Exit Function

        ' With no matching row the function returns False even though the INSERT already ran.
        If objTableTemp.Rows.Count = 0 Then Exit Function
        ' intIdVir now holds the found number; ModifierVirement uses this same field in its WHERE
        ' clause.
        intIdVir = CInt(objTableTemp.Rows(0)("VIR_NUM"))
        Return True

    End Function

    ''' <summary>
    ''' Met à jour un virement international dans la base de données
    ''' </summary>
    ''' <returns>Booléen; vrai si l'ajout est validé; faux si l'utilisateur ne souhaite pas l'enregistrer</returns>
    ''' <remarks>---</remarks>
    ''' <history>La création        LE 15/11/2011</history>
    Private Function ModifierVirement() As Boolean

        Dim strSQL As String
        Dim strIban As String

        ' Same nine-box IBAN concatenation as in AjouterVirement.
        strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

        ' The SET list follows the insert's columns except VIR_REPERE, which is not updated here
        ' and keeps the value written at creation; the row is chosen by intIdVir.
        strSQL = "UPDATE VIREMENT SET " & _
            "SOC_CODE = '" & General.gintSocieteSelectionne.ToString & "', " & _
                     "DOB_CODE = '" & intIdCompte.ToString & "', " & _
                     "BENEF_CODE = '" & EchapperSql(cbosCodeBenef.Text) & "', " & _
                     "ID_BENEF= '" & intIdBenef.ToString & "', " & _
                     "VIR_RS= '" & EchapperSql(txtRaisonSociale.Text) & "', " & _
                     "VIR_AD1= '" & EchapperSql(txtAdresse1.Text) & "', " & _
                     "VIR_AD2= '" & EchapperSql(txtAdresse2.Text) & "', " & _
                     "VIR_AD3= '" & EchapperSql(txtAdresse3.Text) & "', " & _
                     "VIR_BENEF_CODEPAYS= '" & TransformeCStr(cboCodePays.SelectedValue, False) & "', " & _
                     "VIR_TEL= '" & EchapperSql(txtnumTelephone.Text) & "', " & _
                     "VIR_IDNAT= '" & EchapperSql(txtIdentification.Text) & "', " & _
                     "VIR_AGENCE= '" & EchapperSql(cbosCompte.Text) & "', " & _
                     "ID_BANQUE = '" & intIdBanque.ToString & "', " & _
                     "VIR_BQE_NOM= '" & EchapperSql(cbosBanque.Text) & "', " & _
                     "VIR_BQE_CODEPAYS= '" & TransformeCStr(cboCodePaysBanque.SelectedValue, False) & "', " & _
                     "VIR_BQE_AD1= '" & EchapperSql(txtAdresseBanque1.Text) & "', " & _
                     "VIR_BQE_AD2= '" & EchapperSql(txtAdresseBanque2.Text) & "', " & _
                     "VIR_BQE_AD3= '" & EchapperSql(txtAdresseBanque3.Text) & "', " & _
                     "VIR_BQE_BIC= '" & EchapperSql(txtCodeBic.Text) & "', " & _
                     "VIR_IBAN= '" & EchapperSql(strIban) & "', " & _
                     "VIR_TYPE= '1', " & _
                     "VIR_MONTANT= " & txtMontant.getMontant & ", " & _
                     "VIR_DEVISE= 'EUR', " & _
                     "VIR_NBDECIMALE = 2, " & _
                     "VIR_REF_OPE= '" & EchapperSql(txtReference.Text) & "', " & _
                     "VIR_MOTIF1= '" & EchapperSql(txtMotif1.Text) & "', " & _
                     "VIR_MOTIF2= '" & EchapperSql(txtMotif2.Text) & "', " & _
                     "VIR_MOTIF3= '" & EchapperSql(txtMotif3.Text) & "', " & _
                     "VIR_MOTIF4= '" & EchapperSql(txtMotif4.Text) & "', "

        ' Same date rule as the insert: FormaterDate text unquoted when checked, otherwise NULL is
        ' written explicitly, clearing any earlier date.
        If Me.chkDateExecution.Checked = True Then
            strSQL = strSQL & "VIR_EXECUTION= " & FormaterDate(dtpDateExecution.DateTime) & ", "
        Else
            strSQL = strSQL & "VIR_EXECUTION=NULL, "
        End If

        strSQL = strSQL & "VIR_CODEPAYS_BDF= '" & TransformeCStr(cboPaysBDF.SelectedValue, False) & "', "

        strSQL = strSQL & "VIR_ECO = '" & TransformeCStr(cboEco.SelectedValue, False) & "', "

        strSQL = strSQL & _
            "VIR_FRAIS = '" & TransformeCStr(cboFrais.SelectedValue, False) & "', " & _
            "VIR_MODE_REG = '" & TransformeCStr(cboModeReg.SelectedValue, False) & "', " & _
            "VIR_MODULE = 1 " & _
            "WHERE VIR_NUM=" & intIdVir.ToString & ";"


        ' The result of ExecuterRequete becomes the return value directly.
        If ExecuterRequete(strSQL, ListeModule.ModuleVIREUR.BDD) = False Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Tente d'enregistrer les données saisies par l'utilisateur
    ''' </summary>
    ''' <returns>Booléen; vrai si l'enregistrement a réussi; faux sinon</returns>
    ''' <remarks>---</remarks>
    ''' <history>La création        LE 15/11/2011</history>
    Private Function Enregistrer() As Boolean

        ' blnRetour starts True so that a section whose code is 0 or 4 makes no write and passes
        ' its check; for example intRetourBanque = 4 calls nothing and the bank check sees True.
        Dim blnRetour As Boolean = True
        Dim intRetourBanque As Integer
        Dim intRetourBenef As Integer
        Dim intRetourCompte As Integer
        Dim intRetourVirement As Integer

        'Variables stockant les Ids en cas d'annulation
        Dim intIdComptePrecedent As Integer
        Dim intIdBenefPrecedent As Integer
        Dim intIdBanquePrecedent As Integer

        ' The three ids are copied before any test because the tests can change them
        ' (TestEnregistrerBanque assigns intIdBanque when the user picks an existing bank); a
        ' cancel puts these copies back.
        intIdComptePrecedent = intIdCompte
        intIdBenefPrecedent = intIdBenef
        intIdBanquePrecedent = intIdBanque

        'En cas de modification, le paramètree bPoser questions est toujours à False pour ne pas reposer une question
        If virementEuropeen Is Nothing Then
            ' The question mode is decided once, before the tests run: asked for a new transfer
            ' (virementEuropeen is Nothing), not asked when editing one.
            blnPoserQuestion = True
        Else
            blnPoserQuestion = False
        End If

        '5 - Tester si la banque doit être enregistrée.
        ' 0 = ne rien faire
        ' 1 = avec modification
        ' 2 = ajout
        ' 3 = annulation
        ' 4 = avec écrasement
        intRetourBanque = TestEnregistrerBanque()

        ' A cancel at the bank step restores only the bank id, whereas the later cancels restore
        ' all three ids.
        If intRetourBanque = 3 Then
            intIdBanque = intIdBanquePrecedent
            Return False
        End If

        '6 - Tester si le bénéficiaire doit être enregistré.
        ' 0 = ne rien faire
        ' 1 = avec modification
        ' 2 = ajout
        ' 3 = annulation
        ' 4 = avec écrasement
        intRetourBenef = TestEnregistrerBeneficiaire()

        ' Any cancel returns before the write section, so no test reaching 3 leads to a database
        ' change from this method.
        If intRetourBenef = 3 Then
            intIdCompte = intIdComptePrecedent
            intIdBenef = intIdBenefPrecedent
            intIdBanque = intIdBanquePrecedent
            Return False
        End If

        '8 - Tester si un compte doit être créé
        ' 0 = ne rien faire
        ' 1 = avec modification
        ' 2 = ajout
        ' 3 = annulation
        intRetourCompte = TestEnregistrerCompte()

        If intRetourCompte = 3 Then
            intIdCompte = intIdComptePrecedent
            intIdBenef = intIdBenefPrecedent
            intIdBanque = intIdBanquePrecedent
            Return False
        End If

        '9 - Tester si le virement doit être enregistré
        ' 0 = ne rien faire
        ' 1 = avec modification
        ' 2 = ajout
        ' 3 = annulation
        intRetourVirement = TestEnregistrerVirement()

        ' This is the last test; from here on every action code is known and the writes below run
        ' in order.
        If intRetourVirement = 3 Then
            intIdCompte = intIdComptePrecedent
            intIdBenef = intIdBenefPrecedent
            intIdBanque = intIdBanquePrecedent
            Return False
        End If

        '10 - 11 - Enregistrer les modifications sur les éléments soumis à modification
        '###### BANQUE ######
        If intRetourBanque = 1 Then
            ' Code 1 updates and code 2 adds; codes 0 and 4 skip the bank write and leave
            ' blnRetour unchanged.
            blnRetour = ModifierBanque()
        ElseIf intRetourBanque = 2 Then
            blnRetour = AjouterBanque()
        End If

        If blnRetour = False Then
            ' Each failing step shows the same alert 8124 and stops; writes already done by
            ' earlier sections stay in place.
            AlerteAfficherMessage(8124, , , )
            Return False
        End If

        '###### BENEFICIAIRE ######
        If intRetourBenef = 1 Then
            blnRetour = ModifierBeneficiaire()
        ElseIf intRetourBenef = 2 Then
            blnRetour = AjouterBeneficiaire()
        End If

        If blnRetour = False Then
            AlerteAfficherMessage(8124, , , )
            Return False
        End If

        '###### SOCIETE BENEF ASSOCIATION ######
        If blnAjouterBenefASocieteSelectionnee = True Then
            ' The company-beneficiary link is written only when the flag is set; otherwise
            ' blnRetour still holds the beneficiary step's result and is checked again.
            blnRetour = AjouterSocieteBenef()
        End If
        If blnRetour = False Then
            AlerteAfficherMessage(8124, , , )
            Return False
        End If

        '###### COMPTE ######
        If intRetourCompte = 1 Then
            blnRetour = ModifierCompte()
        ElseIf intRetourCompte = 2 Then
            blnRetour = AjouterCompte()
        End If

        If blnRetour = False Then
            AlerteAfficherMessage(8124, , , )
            Return False
        End If
        '###### VIREMENT ######
        If intRetourVirement = 1 Then
            blnRetour = ModifierVirement()
        ElseIf intRetourVirement = 2 Then
            ' Adding the transfer also refreshes intIdVir through AjouterVirement's lookup.
            blnRetour = AjouterVirement()
        End If

        If blnRetour = False Then
            AlerteAfficherMessage(8124, , , )
            Return False
        End If

        ' Reached only when every performed write returned True.
        Return blnRetour

    End Function
#End Region


    ''' <summary>
    ''' Returns 0 when the selected bank matches the stored one, 1 to modify it, 2 to add it, 3 to
    ''' cancel the save and 4 to keep the stored bank without writing.
    ''' </summary>
    Private Function TestEnregistrerBanque() As Integer


        ' A False result from the presence check shows alert 8124 and cancels; otherwise
        ' objTableTemp is read below as the lookup result for this bank.
        If VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) = False Then
            AlerteAfficherMessage(8124, , , )
            Return 3
        Else
            Dim dlgResultat As DialogResult
            Dim dlgReponse As DialogResult

            '1 - Vérifier que la banque existe : Il ne faut pas que la banque ait déjà été supprimée.
            If objTableTemp.Rows.Count = 0 Then
                ' An empty lookup means the bank has to be created, so the add code is returned
                ' without any question.
                Return 2
            Else
                ' When intIdBanque is not -1, the form's bank fields are compared with the stored
                ' values; otherwise the found bank is offered for reuse.
                If intIdBanque <> -1 Then

                    Dim strIban As String

                    ' Built identically to the IBAN written by the save methods so the comparison
                    ' array holds the same form.
                    strIban = txtIban1.Text & txtIban2.Text & txtIban3.Text & txtIban4.Text & txtIban5.Text & txtIban6.Text & txtIban7.Text & txtIban8.Text & txtIban9.Text

                    '2 - Vérifier qu'il n'y a pas de différences dans les paramètres
                    Dim strPourRelecteurActuel() As String = {
                                                        cbosCodeBenef.Text,
                                                        txtRaisonSociale.Text,
                                                        txtAdresse1.Text,
                                                        txtAdresse2.Text,
                                                        txtAdresse3.Text,
                                                        cboCodePays.SelectedValue,
                                                        txtIdentification.Text,
                                                        txtnumTelephone.Text,
                                                        cbosCompte.Text,
                                                        strIban,
                                                        cbosBanque.Text,
                                                        cboCodePaysBanque.SelectedValue,
                                                        txtAdresseBanque1.Text,
                                                        txtAdresseBanque2.Text,
                                                        txtAdresseBanque3.Text,
                                                        txtCodeBic.Text,
                                                        txtMontant.getMontant,
                                                        txtReference.Text,
                                                        txtMotif1.Text,
                                                        txtMotif2.Text,
                                                        txtMotif3.Text,
                                                        txtMotif4.Text,
                                                        cboPaysBDF.Text,
                                                        cboEco.SelectedValue,
                                                        dtpDateExecution.DateTime,
                                                        chkDateExecution.Checked
                                                           }

                    ' Only indices 10 to 15 of the 26-entry array are compared: bank name, bank
                    ' country, the three bank address lines and the BIC, each matched with donnees
                    ' at the same index, so both arrays must keep this order. Non-text entries
                    ' such as SelectedValue, DateTime and Checked are converted to String when the
                    ' array is built.
                    Dim iAutre As Integer = 0
                    For iAutre = 10 To 15
                        ' The first difference ends the loop because every branch of the Select
                        ' returns; if all six are equal the loop finishes and the method returns
                        ' 0.
                        If donnees(iAutre) <> strPourRelecteurActuel(iAutre) Then

                            ' Yes tries to lock the bank for this user and company with type
                            ' TYPE_BANQUEINT; a lock gives 1 (modify), a refused lock shows 8835
                            ' and cancels. No gives 4, keeping the stored bank and skipping the
                            ' bank write; any other answer cancels with 3.
                            dlgResultat = AlerteAfficherMessage(7113, , , )
                            Me.Refresh()

                            Select Case dlgResultat

                                Case System.Windows.Forms.DialogResult.Yes '-> L'utilisateur confirme la modification

                                    If ConnexionVerouiller(gintIdUtilisateur, intIdBanque, 0, gintSocieteSelectionne, , ListeTypeElement.TYPE_BANQUEINT, , 1) = True Then
                                        Return 1
                                    Else
                                        AlerteAfficherMessage(8835, , , )
                                        Return 3
                                    End If

                                Case System.Windows.Forms.DialogResult.No '-> L'utilisateur annule la modification

                                    Return 4

                                Case Else '-> L'utilisateur souhaite ne pas modifier la donnée
                                    Return 3

                            End Select
                        End If

                    Next
                Else
                    ' Yes is the default so that editing an existing transfer skips question 7304
                    ' and goes straight to the lock.
                    dlgReponse = System.Windows.Forms.DialogResult.Yes
                    If virementEuropeen Is Nothing Then
                        dlgReponse = AlerteAfficherMessage(7304, , , )
                        Me.Refresh()
                    End If

                    Select Case dlgReponse

                        Case System.Windows.Forms.DialogResult.Yes

                            ' The first row's ID_BANQUE is locked first and copied into
                            ' intIdBanque only after the lock succeeds, so a refused lock leaves
                            ' the field as it was.
                            If ConnexionVerouiller(gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_BANQUE")), 0, gintSocieteSelectionne, , ListeTypeElement.TYPE_BANQUEINT, , 1) = True Then
                                intIdBanque = CInt(objTableTemp.Rows(0)("ID_BANQUE"))
                                Return 1
                            Else
                                AlerteAfficherMessage(8835, , , )
                                Return 3
                            End If

                        Case System.Windows.Forms.DialogResult.No

                            Return 4

                        Case Else
                            Return 3

                    End Select
                End If
            End If
        End If

        ' Reached when the six compared bank fields all equal the stored values, so the bank needs
        ' no write.
        Return 0

    End Function


End Class
