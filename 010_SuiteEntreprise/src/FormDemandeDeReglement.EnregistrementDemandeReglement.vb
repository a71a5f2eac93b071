' Saves the payment request entered on this form: Enregistrer first asks the Test* methods whether
' the recipient, the account, the request and the ultimate-creditor data should be added (2),
' updated (1), left as they are (4 or 0) or abandoned (3), then runs the matching Ajouter/Modifier
' methods in that order and finally saves the attachments. Requests are written to
' DEMANDE_REGLEMENT as SQL text built from the form controls and run through BaseDeDonnees on the
' SEPAmail RUBIS module database. The form fields intIdCompte, intIdDest, intIdBanque, intIdVir
' and objTableTemp carry identifiers and query results from one step to the next. During the save,
' several text boxes hold apostrophe-doubled text, which is why some methods concatenate their
' Text directly.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports System.Linq
Imports SuiteEntreprise.Donnees
Imports DevExpress.XtraEditors.Repository


Partial Public Class FormDemandeDeReglement
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Inserts a new request row, then reads its generated DRE_NUM back into intIdVir. Returns
    ''' False when the insert call returns 0 or when the new row cannot be found again.
    ''' </summary>
    Private Function AjouterDemandeReglement() As Boolean
        Dim requete As String
        Dim requeteTest As String
        Dim IbanEnCours As String = RecupererIban()
        Dim intMontantAjoute As String
        Dim QXBanEnCours As String = RecupererQXBAN()

        ' Table de virement
        requete = "INSERT INTO DEMANDE_REGLEMENT ( SOC_CODE, DOD_CODE, DEST_CODE, ID_DEST, DRE_RS, " &
            "DRE_AD1, DRE_AD2, " &
            "DRE_DEST_CODEPAYS, DRE_DEST_REF, DRE_DEST_MAIL, " &
            "DRE_AGENCE, ID_BANQUE, DRE_BQE_NOM, DRE_BQE_CODEPAYS, DRE_BQE_BIC, " &
            "DRE_REPERE, DRE_IBAN, DRE_QXBAN, DRE_MONTANT, DRE_DEVISE, DRE_REF_ID, DRE_RI, DRE_ECO, " &
            "DRE_CODEPAYS_BDF, DRE_EXECUTION, DRE_EXPIRATION, MODIF_MONTANT_ACCEPTEE, PAIEMENT_IMMEDIAT "
        ' ULTDBT_RS is added to the column list only when gintUltimate is 1 and the combo holds a
        ' real choice rather than the placeholder. The same three nested tests guard the value
        ' near the end, and they must stay identical or the column and value counts will no longer
        ' match.
        If gintUltimate = 1 Then
            If Not IsEmpty(cbosUltimateCreditor.Text, True) Then
                If Not String.Equals(cbosUltimateCreditor.Text, "- Sélectionnez un destinataire final -", StringComparison.OrdinalIgnoreCase) Then
                    requete = requete & ", ULTDBT_RS"
                End If
            End If
        End If

        ' Values must follow the exact column order above. intIdCompte is written as it stands
        ' here, while the UPDATE and the look-up query below turn -1 into '0'.
        requete = requete & ") VALUES ( '" & gintSocieteSelectionne & "', '" &
         intIdCompte & "', '" & DoublerApostrophes(cbosCodeDest.Text) & "', '" & intIdDest & "', '" & txtRaisonSociale.Text & "',"

        ' An empty text box becomes SQL NULL rather than an empty string. The same rule applies to
        ' the second address, the recipient reference, the mail and the reason text.
        If txtAdresse1.Text <> "" Then
            requete = requete & "'" & txtAdresse1.Text & "', "
        Else
            requete = requete & "NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            requete = requete & "'" & txtAdresse2.Text & "', "
        Else
            requete = requete & "NULL, "
        End If

        requete = requete & "'" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtReferenceDest.Text <> "" Then
            requete = requete & "'" & txtReferenceDest.Text & "', "
        Else
            requete = requete & "NULL, "
        End If

        If txtMail.Text <> "" Then
            requete = requete & "'" & DoublerApostrophes(txtMail.Text) & "', "
        Else
            requete = requete & "NULL, "
        End If

        ' Compte de virement
        requete = requete & "'" & cbosCompte.strDoubleApostrophe & "', '" &
            intIdBanque.ToString & "', '" &
            DoublerApostrophes(Strings.Left(txtNomBanque.Text, 70)) & "', '" &
            TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', '" &
            DoublerApostrophes(txtCodeBic.Text) & "', "

        ' Reference de paiement
        If chkFiltre.Checked Then
            ' DRE_REPERE is filled from cboFiltre only while chkFiltre is checked; otherwise it is
            ' NULL.
            requete = requete & "'" & DoublerApostrophes(cboFiltre.Text) & "', "
        Else
            requete = requete & "NULL, "
        End If

        intMontantAjoute = BaseDeDonnees.FormaterMontantSQL(txtMontant.getTextbox.Text)
        ' The IBAN and QXBAN come from RecupererIban and RecupererQXBAN, which are read once at
        ' the start of the method. The currency is always the literal 'EUR', and the amount from
        ' getMontant is inserted without quotes.
        requete = requete & "'" & DoublerApostrophes(IbanEnCours) & "', '" & DoublerApostrophes(QXBanEnCours) & "', " & txtMontant.getMontant & ", 'EUR', '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            requete = requete & "'" & txtMotif1.Text & "', "
        Else
            requete = requete & "NULL, "
        End If

        ' A selected value of "0" stands for no selection and is stored as NULL.
        If TransformeCStr(cboEco.SelectedValue, False, True) <> "0" Then
            requete = requete & "'" & TransformeCStr(cboEco.SelectedValue, False, True) & "', "
        Else
            requete = requete & "NULL, "
        End If

        ' The Bank of France country is also stored as NULL when the converted value is Nothing,
        ' not only when it is "0".
        If TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> "0" AndAlso TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> Nothing Then
            requete = requete & "'" & TransformeCStr(cboPaysBDF.SelectedValue, False, True) & "', "
        Else
            requete = requete & "NULL, "
        End If

        If chkDateExecution.Checked Then
            ' The result of FormaterDate is concatenated without quotes, so it must already be a
            ' complete SQL date literal.
            requete = requete & FormaterDate(dtpDateExecution.DateTime, False) & ","
        Else
            requete = requete & "NULL,"
        End If
        If chkDateExpiration.Checked Then
            requete = requete & FormaterDate(dtpDateExpiration.DateTime, False) & ","
        Else
            requete = requete & "NULL,"
        End If

        ' The two flags are written as the bare keywords True and False, so the target database
        ' must accept these as boolean literals.
        If chkModificationPaiementAcceptee.Checked Then
            requete = requete & "True,"
        Else
            requete = requete & "False,"
        End If


        If chkPaiementImmediat.Checked Then
            requete = requete & "True"
        Else
            requete = requete & "False"
        End If
        If gintUltimate = 1 Then
            If Not IsEmpty(cbosUltimateCreditor.Text, True) Then
                If Not String.Equals(cbosUltimateCreditor.Text, "- Sélectionnez un destinataire final -", StringComparison.OrdinalIgnoreCase) Then
                    requete = requete & ", '" & DoublerApostrophes(cbosUltimateCreditor.Text) & "'"
                End If
            End If
        End If
        ' Closes the VALUES list. When the ultimate creditor is set, its quoted value ends up as
        ' the last item.
        requete = requete & ") ; "

        ' A return value of 0 from ExecuterRequete is treated as a failed insert.
        If BaseDeDonnees.ExecuterRequete(requete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else

            ' Finds the new row by matching recipient, company, account, amount and, when set, the
            ' execution date, excluding the current intIdVir. The rows are sorted so that the
            ' highest DRE_NUM comes first. Example: if intIdVir is 12 and rows 15 and 20 match, 20
            ' is taken.
            requeteTest = "SELECT DRE_NUM, DRE_EXECUTION from DEMANDE_REGLEMENT Where ID_DEST = " & intIdDest.ToString & " AND DRE_NUM <> " & intIdVir.ToString & " AND SOC_CODE = " & gintSocieteSelectionne & " AND "

            If intIdCompte <> -1 Then
                requeteTest = requeteTest & "DOD_CODE = " & intIdCompte & " AND "
            Else
                requeteTest = requeteTest & "DOD_CODE = '0' AND "
            End If

            ' The empty Then branch leaves out the date filter when no execution date is set.
            If Not chkDateExecution.Checked Then
            Else
                requeteTest = requeteTest & " DRE_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False) & " AND "
            End If

            requeteTest = requeteTest & "DRE_MONTANT = " & txtMontant.getMontant & " ORDER BY DRE_NUM DESC; "
            objTableTemp = Nothing
            objTableTemp = BaseDeDonnees.RecupererDonneesBase(requeteTest, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' A missing or empty result returns False even though the insert itself succeeded.
            If objTableTemp Is Nothing Then
                Return False
            End If
            If objTableTemp.Rows.Count = 0 Then
                Return False
            End If

            ' intIdVir now points at the inserted row, which ModifierUltimateDebtor uses later in
            ' its WHERE clause.
            intIdVir = CInt(objTableTemp.Rows(0)("DRE_NUM"))
            Return True

        End If

    End Function

    ''' <summary>
    ''' Rewrites every editable column of the request whose DRE_NUM is intIdVir, so intIdVir must
    ''' already identify that row. An intIdCompte of -1 is stored as '0'. DRE_REPERE and ULTDBT_RS
    ''' are not touched here.
    ''' </summary>
    Private Function ModifierDemandeReglement() As Boolean
        Dim requete As String
        Dim IbanEnCours As String = RecupererIban()
        Dim QXBanEnCours As String = RecupererQXBAN()

        requete = "UPDATE DEMANDE_REGLEMENT SET " & "SOC_CODE = '" & gintSocieteSelectionne & "', "

        If intIdCompte <> -1 Then
            requete = requete & "DOD_CODE = '" & intIdCompte & "', "
        Else
            requete = requete & "DOD_CODE = '0', "
        End If

        requete = requete & "DEST_CODE = '" & DoublerApostrophes(cbosCodeDest.Text) & "', ID_DEST= '" & intIdDest & "', " & "DRE_RS= '" & txtRaisonSociale.Text & "', "

        If txtAdresse1.Text <> "" Then
            requete = requete & "DRE_AD1= '" & txtAdresse1.Text & "', "
        Else
            requete = requete & "DRE_AD1= NULL, "
        End If
        If txtAdresse2.Text <> "" Then
            requete = requete & "DRE_AD2= '" & txtAdresse2.Text & "', "
        Else
            requete = requete & "DRE_AD2= NULL, "
        End If

        requete = requete & "DRE_DEST_CODEPAYS= '" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "

        If txtMail.Text <> "" Then
            requete = requete & "DRE_DEST_MAIL= '" & DoublerApostrophes(txtMail.Text) & "', "
        Else
            requete = requete & "DRE_DEST_MAIL= NULL, "
        End If

        If txtReferenceDest.Text <> "" Then
            requete = requete & "DRE_DEST_REF= '" & txtReferenceDest.Text & "', "
        Else
            requete = requete & "DRE_DEST_REF= NULL, "
        End If

        If TransformeCStr(cboEco.SelectedValue, False, True) <> "0" Then
            requete = requete & "DRE_ECO ='" & TransformeCStr(cboEco.SelectedValue, False, True) & "', "
        Else
            requete = requete & "DRE_ECO = NULL, "
        End If

        If TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> "0" AndAlso TransformeCStr(cboPaysBDF.SelectedValue, False, True) <> Nothing Then
            requete = requete & "DRE_CODEPAYS_BDF= '" & TransformeCStr(cboPaysBDF.SelectedValue, False, True) & "', "
        Else
            requete = requete & "DRE_CODEPAYS_BDF= NULL, "
        End If

        ' Bank fields: the bank name is cut to 70 characters before its apostrophes are doubled.
        ' The IBAN and QXBAN come from the values read at the start of the method, and the
        ' currency is fixed to 'EUR'.
        requete = requete & "DRE_AGENCE= '" & DoublerApostrophes(cbosCompte.Text) & "', ID_BANQUE = '" & intIdBanque.ToString & "', DRE_BQE_NOM = '" & DoublerApostrophes(Strings.Left(txtNomBanque.Text, 70)) & "', DRE_BQE_CODEPAYS= '" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', " & "DRE_BQE_BIC= '" & DoublerApostrophes(txtCodeBic.Text) & "', " & "DRE_IBAN= '" & DoublerApostrophes(IbanEnCours) & "', DRE_QXBAN= '" & DoublerApostrophes(QXBanEnCours) & "', DRE_MONTANT= " & txtMontant.getMontant & ", DRE_DEVISE = 'EUR', " & "DRE_REF_ID= '" & txtReferencePaiement.Text & "', "

        If txtMotif1.Text <> "" Then
            requete = requete & "DRE_RI= '" & txtMotif1.Text & "', "
        Else
            requete = requete & "DRE_RI= NULL, "
        End If


        If chkDateExecution.Checked Then
            requete = requete & "DRE_EXECUTION= " & FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            requete = requete & "DRE_EXECUTION=NULL, "
        End If
        If chkDateExpiration.Checked Then
            requete = requete & "DRE_EXPIRATION= " & FormaterDate(dtpDateExpiration.DateTime, False) & ", "
        Else
            requete = requete & "DRE_EXPIRATION=NULL, "
        End If

        If chkModificationPaiementAcceptee.Checked Then
            requete = requete & "MODIF_MONTANT_ACCEPTEE=True, "
        Else
            requete = requete & "MODIF_MONTANT_ACCEPTEE=False, "
        End If
        If chkPaiementImmediat.Checked Then
            requete = requete & "PAIEMENT_IMMEDIAT=True "
        Else
            requete = requete & "PAIEMENT_IMMEDIAT=False "
        End If

        ' Without this WHERE clause every row of the table would be updated.
        requete = requete & "WHERE DRE_NUM=" & intIdVir & ";"

        If BaseDeDonnees.ExecuterRequete(requete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Writes ULTDBT_RS for the row intIdVir only when the feature is on (gintUltimate = 1) and a
    ''' real choice other than the placeholder is selected. In every other case it returns True
    ''' without running a query, so clearing the combo leaves the stored value unchanged.
    ''' </summary>
    Private Function ModifierUltimateDebtor() As Boolean
        Dim blnUltimateActif As Boolean = (gintUltimate = 1)
        Dim blnUltimateCreditorActif As Boolean
        If (cbosUltimateCreditor.Text = Nothing) OrElse (cbosUltimateCreditor.Text = "") OrElse String.Equals(cbosUltimateCreditor.Text, "- Sélectionnez un destinataire final -", StringComparison.OrdinalIgnoreCase) Then
            blnUltimateCreditorActif = False
        Else
            blnUltimateCreditorActif = True
        End If

        If (blnUltimateActif And blnUltimateCreditorActif) Then
            Dim requete As String

            requete = "UPDATE DEMANDE_REGLEMENT SET ULTDBT_RS = '" & DoublerApostrophes(cbosUltimateCreditor.Text) & "' "
            requete = requete & "WHERE DRE_NUM=" & intIdVir & ";"

            If BaseDeDonnees.ExecuterRequete(requete, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
                Return False
            Else
                Return True
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Makes a value usable inside a quoted SQL literal. Nothing is returned as Nothing, and
    ''' "l'agence" becomes "l''agence".
    ''' </summary>
    Private Shared Function DoublerApostrophes(valeur As String) As String
        If valeur Is Nothing Then
            Return valeur
        End If
        Return valeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs the whole save and returns True only when every write and the attachment save succeed.
    ''' Each failure shows an alert and stops the sequence, so the steps that came before it stay
    ''' written.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim blnDomiciliation As Boolean
        Dim bln As Boolean = True
        Dim i, j, k, x As Integer
        ' Snapshot of the identifiers, because the Test* methods can change them
        ' (TestEnregistrerdestinataire sets intIdDest, for example). They are restored whenever a
        ' check aborts.
        Dim intIdCompteEnCours As Integer = intIdCompte
        Dim intIdDestEnCours As Integer = intIdDest
        Dim intIdBanqueEnCours As Integer = intIdBanque

        ' Gére si l'utilisateur a choisi devant une question de ne plus poser la question (si plusieurs société sur la base)
        blnPoserQuestion = True
        ' Combo selection events stay off while TestMajDomiciliation runs. Note that a False
        ' result returns before the flag is set back to True.
        blnActiverEventCboSelectChanged = False
        blnDomiciliation = TestMajDomiciliation()
        If blnDomiciliation = False Then
            Return False
        End If
        blnActiverEventCboSelectChanged = True

        '------------------------------ VÉRIFICATION SI MODIFICATION COMMUNE --------------------------------------------

        j = TestEnregistrerdestinataire()
        ' A code of 3 from any check means the user cancelled or a check failed. The checks run in
        ' a fixed order (recipient, account, request, ultimate creditor), and none of them writes
        ' anything itself.
        If j = 3 Then
            intIdCompte = intIdCompteEnCours
            intIdDest = intIdDestEnCours
            intIdBanque = intIdBanqueEnCours
            Return False
        End If
        k = TestEnregistrerCompte()
        If k = 3 Then
            intIdCompte = intIdCompteEnCours
            intIdDest = intIdDestEnCours
            intIdBanque = intIdBanqueEnCours
            Return False
        End If
        i = TestEnregistrerDemandeReglement()
        If i = 3 Then
            intIdCompte = intIdCompteEnCours
            intIdDest = intIdDestEnCours
            intIdBanque = intIdBanqueEnCours
            Return False
        End If

        x = TestEnregistrerUltimateCreditor()
        If x = 3 Then
            intIdCompte = intIdCompteEnCours
            intIdDest = intIdDestEnCours
            intIdBanque = intIdBanqueEnCours
            Return False
        End If


        ' The original texts are saved before the apostrophes are doubled. The Finally block puts
        ' them back on every exit path, including the early Return False lines and any exception.
        Dim strSaisie() As String = {txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtReferenceDest.Text, txtReferencePaiement.Text, txtMotif1.Text}
        Try
        ' Double les apostrophe devant être
        txtRaisonSociale.Text = txtRaisonSociale.strDoubleApostrophe
        txtAdresse1.Text = txtAdresse1.strDoubleApostrophe
        txtAdresse2.Text = txtAdresse2.strDoubleApostrophe
        txtReferenceDest.Text = txtReferenceDest.strDoubleApostrophe
        txtReferencePaiement.Text = txtReferencePaiement.strDoubleApostrophe
        txtMotif1.Text = txtMotif1.strDoubleApostrophe

        ' The bank record is created before the recipient, the account and the request, which use
        ' intIdBanque.
        bln = AjouterCreationBanque()
        If bln = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' 'j' est appelé pour voir si c'est une modification ou un ajout de destinataire
        If j = 1 Then
            ' Codes 1 and 2 select update or insert. With 0 or 4 nothing is written, and bln keeps
            ' True from the bank step.
            bln = Modifierdestinataire()
        ElseIf j = 2 Then
            bln = Ajouterdestinataire()
        End If

        If bln = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' This flag is set by TestEnregistrerdestinataire when an existing recipient from another
        ' company is reused, so it is also linked to the selected company.
        If blnAjouterDestASocieteSelectionnee Then
            bln = AjouterSocieteDest()
        End If
        If bln = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '   k est appelé pour voir si c'est une modification ou un ajout d'un rib
        If k = 1 Then
            bln = ModifierCompte()
        ElseIf k = 2 Then
            bln = AjouterCompte()
        End If
        If bln = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '   i est appelé pour voir s'il s'agit d'une modification ou de la création de la demande de réglement
        If i = 1 Then
            ' For a new request (i = 2) the INSERT already carries ULTDBT_RS, so the separate
            ' update below runs only when x is 1 and the request save succeeded.
            bln = ModifierDemandeReglement()
        ElseIf i = 2 Then
            bln = AjouterDemandeReglement()
        End If

        'Modif le 31/08/2017
        If x = 1 AndAlso bln Then
            bln = ModifierUltimateDebtor()
        End If

        'Fin modif le 31/08/2017

        If bln = False Then
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        '------------------------------ FIN VÉRIFICATION SI MODIFICATION COMMUNE --------------------------------------------

        Dim strMess As String = String.Empty
        ' Attachments are saved last, after all database writes; strMess receives the text shown
        ' in alert 8166.
        If EnregistrerPieceJointe(strMess) = False Then
            Alerte1.AlerteAfficherMessage(8166, strMess, "", "")
            Return False
        End If

        Return bln
        Finally
            txtRaisonSociale.Text = strSaisie(0)
            txtAdresse1.Text = strSaisie(1)
            txtAdresse2.Text = strSaisie(2)
            txtReferenceDest.Text = strSaisie(3)
            txtReferencePaiement.Text = strSaisie(4)
            txtMotif1.Text = strSaisie(5)
        End Try
    End Function

    ''' <summary>
    ''' Decides what to do with the recipient. It returns 1 to update an existing one, 2 to add a
    ''' new one, 3 to abort, 4 to keep an existing one unchanged, and 0 when an edited recipient
    ''' shows no change in the compared fields. The rows it examines are read from objTableTemp
    ''' after SMRTestPresenceBaseDestinataire has run.
    ''' </summary>
    Private Function TestEnregistrerdestinataire() As Integer
        If SEPAmailModule.SMRTestPresenceBaseDestinataire(objTableTemp, intIdDest, cbosCodeDest.Text) Then
            If objTableTemp.Rows.Count <> 0 Then
                Dim i As Integer
                Dim strIban, strQxban As String
                Dim tabDonnees() As String
                Dim reponse As DialogResult
                Dim lignes() As DataRow
                Dim strFiltre, strTri As String
                Dim reponseSociete As DialogResult
                Dim reponseAjout As MsgBoxResult
                Dim ligne As DataRow
                Dim strNomSociete As String
                Dim tableSociete As DataTable
                Dim requeteSociete As String

                ' A known recipient (intIdDest not -1) is compared against the snapshot in
                ' donnees. Only indexes 0 to 6 are checked: code, name, both addresses, country,
                ' mail and reference. Example: a changed mail differs at index 5 and triggers
                ' prompt 7103.
                If intIdDest <> -1 Then
                    strIban = RecupererIban().Trim
                    strQxban = RecupererQXBAN().Trim
                    tabDonnees = New String() {
                        cbosCodeDest.Text,
                        txtRaisonSociale.Text,
                        txtAdresse1.Text,
                        txtAdresse2.Text,
                        CStr(cboCodePays.SelectedValue),
                        txtMail.Text,
                        txtReferenceDest.Text,
                        cbosCompte.Text,
                        strIban,
                        txtNomBanque.Text,
                        strQxban,
                        CStr(cboCodePaysBanque.SelectedValue),
                        txtCodeBic.Text,
                        txtMontant.getMontant,
                        txtReferencePaiement.Text,
                        txtMotif1.Text,
                        CStr(dtpDateExecution.DateTime),
                        CStr(chkDateExecution.Checked),
                        CStr(dtpDateExpiration.DateTime),
                        CStr(chkDateExpiration.Checked),
                        CStr(cboPaysBDF.SelectedValue),
                        CStr(cboEco.SelectedValue)}

                    i = 0
                    ' The loop stops at the first difference and asks the user. If nothing differs
                    ' it ends and the method reaches Return 0.
                    For i = 0 To 6
                        If donnees(i) <> tabDonnees(i) Then
                            reponse = Alerte1.AlerteAfficherMessage(7103, "", "", "")
                            Me.Refresh()
                            Select Case reponse
                                Case DialogResult.Yes
                                    ' Yes still needs the multi-company confirmation, otherwise
                                    ' the result is 3. No keeps the stored recipient (4), and any
                                    ' other answer aborts.
                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                        Return 3
                                    End If
                                    Return 1
                                Case DialogResult.No
                                    Return 4
                                Case Else
                                    Return 3
                            End Select
                        End If
                    Next
                Else
                    ' A new entry whose code already exists: first look for a match within the
                    ' selected company.
                    strFiltre = "SOC_CODE = " & gintSocieteSelectionne & ""
                    strTri = "SOC_CODE ASC"
                    lignes = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                    If lignes IsNot Nothing AndAlso lignes.Length <> 0 Then
                        reponseSociete = Alerte1.AlerteAfficherMessage(7301, "", "", "")
                        Me.Refresh()
                        Select Case reponseSociete
                            Case DialogResult.Yes
                                ' The record must be locked for this user before it can be
                                ' updated. If the lock fails, alert 8831 is shown and the result
                                ' is 3.
                                If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then
                                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                        Return 3
                                    End If
                                    intIdDest = CInt(objTableTemp.Rows(0)("ID_DEST"))
                                    Return 1
                                End If
                                Alerte1.AlerteAfficherMessage(8831, "", "", "")
                                Return 3
                            Case DialogResult.No
                                ' No reuses the first matching recipient of the selected company
                                ' without changing it.
                                intIdDest = CInt(lignes(0)("ID_DEST"))
                                Return 4
                            Case Else
                                Return 3
                        End Select
                    End If

                    ' The code exists only under other companies. The first row's company name is
                    ' looked up for alert 6511 and stays "(inconnue)" when SOC_CODE is null or not
                    ' found.
                    ligne = objTableTemp.Rows(0)
                    strNomSociete = "(inconnue)"
                    If ligne("SOC_CODE") IsNot DBNull.Value Then
                        requeteSociete = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & ligne("SOC_CODE").ToString & ";"
                        tableSociete = Nothing
                        tableSociete = BaseDeDonnees.RecupererDonneesBase(requeteSociete, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                        If Not (tableSociete Is Nothing) AndAlso Not (tableSociete.Rows.Count = 0) Then
                            strNomSociete = CStr(tableSociete.Rows(0)("SOC_NOM"))
                        End If
                    End If

                    reponseAjout = Alerte1.AlerteAfficherMessage(6511, strNomSociete, "", "")
                    If reponseAjout = MsgBoxResult.Yes Then
                        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, CInt(objTableTemp.Rows(0)("ID_DEST")), 0, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_DEST_SMR, 0, -1) Then
                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6501) Then
                                Return 3
                            End If
                            intIdDest = CInt(objTableTemp.Rows(0)("ID_DEST"))
                            ' Accepting reuses that recipient and marks it to be linked to the
                            ' selected company. Any other answer aborts with 3.
                            blnAjouterDestASocieteSelectionnee = True
                            Return 1
                        End If
                        Alerte1.AlerteAfficherMessage(8831, "", "", "")
                        Return 3
                    End If
                    Return 3
                End If
            Else
                ' No recipient with this code exists, so a new one is added.
                Return 2
            End If
        Else
            ' The presence check itself failed, so the save is aborted with alert 8124.
            Alerte1.AlerteAfficherMessage(8124, "", "", "")
            Return 3
        End If
        Return 0
    End Function


End Class
