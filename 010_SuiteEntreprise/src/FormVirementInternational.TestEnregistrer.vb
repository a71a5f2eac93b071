' Decides, before an international transfer form is saved, what should happen to its beneficiary,
' its bank account and the transfer itself. Each routine returns an integer the caller branches
' on: 0 nothing changed, 1 update an existing record, 2 create a new one, 3 abort, 4 keep the
' stored record without saving the edits. The beneficiary and account checks copy the controls
' into a 44-slot string array and compare it by index with the field donnees; the beneficiary
' checks slots 0-7 and the account checks slots 8-11. The routines share objTableTemp, intIdBenef,
' intIdCompte and intIdVir, and may overwrite these ids with the ones found in the table. When
' virementInternational is set, the confirmation prompts are skipped and Yes is assumed.
Imports TurboDLL
Imports ControlUtil
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    '-------------------------------------------------------------------------------------------------------------------------------------------------
    '-- cette fonction teste si le benef existe déjà dans la base 
    '--sortie: - 1 modification confirmée
    '--        - 2 le benef n'existe pas dans la base
    '--        - 3 cancel
    '--        - 4 ne pas enregistrer 
    '--        - 0 aucune modification
    '-- ---------------------------------------------------------------------------------------
    Private Function TestEnregistrerBeneficiaire() As Integer
        '-- Test si le benef a été modifié ou non
        If VirementsInternationaux.VirementsInternationauxTestPresenceBaseBeneficiaire(objTableTemp, intIdBenef, CType(cbosCodeBenef, KryptonComboBox).Text) = True Then
            ' The presence test succeeded, so objTableTemp is read right after it; an empty table
            ' means no matching beneficiary exists and leads to Return 2 further down.
            If objTableTemp.Rows.Count <> 0 Then
                '--1) on verifie si on modifie ou non 
                If intIdBenef <> -1 Then
                    '-- la découpage de l'IBAN saisie en cinq zones a été modifié et qu'elle est correcte donc on la reconstruit
                    Dim ibanDecoupe As String = RecupererIbanBban().Trim()

                    ' Slot order must match donnees exactly, because the two arrays are compared
                    ' only by index. Booleans become "True"/"False" through implicit conversion. A
                    ' Nothing SelectedValue compares equal to "" under VB string comparison, so an
                    ' unselected combo does not count as a change against an empty stored value.
                    Dim donneesContenu(43) As String 'Tableau stockant le contenu du controle
                    donneesContenu(0) = CType(cbosCodeBenef, KryptonComboBox).Text
                    donneesContenu(1) = txtRaisonSociale.Text
                    donneesContenu(2) = txtAdresse1.Text
                    donneesContenu(3) = txtAdresse2.Text
                    donneesContenu(4) = txtAdresse3.Text
                    donneesContenu(5) = CType(cboCodePays, KryptonComboBox).SelectedValue
                    donneesContenu(6) = txtIdentification.Text
                    donneesContenu(7) = txtnumTelephone.Text

                    donneesContenu(8) = CType(cbosCompte, KryptonComboBox).Text
                    donneesContenu(9) = radBBAN.Checked
                    donneesContenu(10) = ibanDecoupe
                    donneesContenu(11) = CType(cbosBanque, KryptonComboBox).Text
                    donneesContenu(12) = CType(cboCodePaysBanque, KryptonComboBox).SelectedValue
                    donneesContenu(13) = txtAdresseBanque1.Text
                    donneesContenu(14) = txtAdresseBanque2.Text
                    donneesContenu(15) = txtAdresseBanque3.Text
                    donneesContenu(16) = txtCodeBic.Text
                    donneesContenu(17) = CType(cboDevise, KryptonComboBox).SelectedValue
                    donneesContenu(18) = CStr(txtMontant.getMontant)
                    donneesContenu(19) = txtReference.Text
                    donneesContenu(20) = txtMotif1.Text
                    donneesContenu(21) = txtMotif2.Text
                    donneesContenu(22) = txtMotif3.Text
                    donneesContenu(23) = txtMotif4.Text
                    donneesContenu(24) = CType(cboPaysBDF, KryptonComboBox).Text
                    donneesContenu(25) = CType(dtpDateExecution, DevExpress.XtraEditors.DateEdit).Text
                    donneesContenu(26) = chkDateExecution.Checked
                    donneesContenu(27) = CType(cboEco, KryptonComboBox).SelectedValue
                    donneesContenu(28) = CType(cboFrais, KryptonComboBox).SelectedValue
                    donneesContenu(29) = CType(cboModeReg, KryptonComboBox).SelectedValue
                    donneesContenu(30) = txtRC1.Text
                    donneesContenu(31) = txtRC2.Text
                    donneesContenu(32) = txtRC3.Text
                    donneesContenu(33) = radAchatDevise.Checked
                    donneesContenu(34) = txtRefContrat.Text
                    donneesContenu(35) = CType(dtpDateAchat, DevExpress.XtraEditors.DateEdit).Text
                    donneesContenu(36) = txtCoursChange.Text
                    donneesContenu(37) = chkBanqueInterm.Checked
                    donneesContenu(38) = CType(cbosBanqueInterm, KryptonComboBox).Text
                    donneesContenu(39) = CType(cboPaysBanqueInterm, KryptonComboBox).SelectedValue
                    donneesContenu(40) = txtAdresse1BanqueInterm.Text
                    donneesContenu(41) = txtAdresse2BanqueInterm.Text
                    donneesContenu(42) = txtAdresse3BanqueInterm.Text
                    donneesContenu(43) = txtCodeBICBanqueInterm.Text

                    Dim i As Integer = 0
                    ' Only the beneficiary slots 0-7 are compared. The first difference triggers
                    ' one prompt, and every branch of that prompt returns, so the user is asked at
                    ' most once. If nothing differs, the loop ends and control reaches Return 0.
                    For i = 0 To 7
                        '-- Test si le benef a été modifié ou non
                        If donnees(i) <> donneesContenu(i) Then
                            Dim reponse As Windows.Forms.DialogResult
                            reponse = AlerteAfficherMessage(7104, "", "", "")
                            Refresh()
                            Select Case reponse
                                Case Windows.Forms.DialogResult.Yes
                                    ' AndAlso runs the country validation only when the country in
                                    ' slot 5 has changed. For example, if the stored value is "FR"
                                    ' and the combo now gives "DE", a False result from the
                                    ' validation shows alert 8851 and cancels with 3.
                                    If donnees(5) <> donneesContenu(5) AndAlso Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(CType(cboCodePays, KryptonComboBox).SelectedValue, intIdBenef) = False Then
                                        AlerteAfficherMessage(8851, "", "", "")
                                        Return 3
                                    Else
                                        ' Even after Yes, the change still has to pass the
                                        ' multi-company confirmation with message 6502. A False
                                        ' result cancels with 3, so a record is updated only when
                                        ' both answers agree.
                                        If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                            Return 3
                                        Else
                                            Return 1
                                        End If
                                    End If
                                ' No leaves the stored beneficiary untouched: 4 tells the caller
                                ' not to save the edits. Closing the dialog any other way cancels
                                ' with 3.
                                Case Windows.Forms.DialogResult.No
                                    Return 4
                                Case Else
                                    Return 3
                            End Select
                        End If
                    Next i
                Else
                    '-- Récupérer les autres enregistrement slectionné en cours d'utilisation 
                    '-- lire du 1er enregistrement valide du tableau
                    Dim strFiltre As String = "SOC_CODE = " & CStr(General.gintSocieteSelectionne) & ""
                    ' Restricts the table to rows of the selected company. For example,
                    ' gintSocieteSelectionne = 12 gives the filter "SOC_CODE = 12"; all matching
                    ' rows share that code, so the sort order does not change which row comes
                    ' first.
                    Dim strTri As String = "SOC_CODE ASC"
                    Dim ligneRecherche() As DataRow = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                    '-- VRAI si le benef concerné existe déjà dans la même société
                    If ligneRecherche IsNot Nothing AndAlso ligneRecherche.Length <> 0 Then
                        '-- cette société est la première société selectionnée 
                        Dim reponse As Windows.Forms.DialogResult = Windows.Forms.DialogResult.Yes
                        ' When virementInternational is set, the prompt is skipped and reponse
                        ' stays Yes, so the existing beneficiary is reused without asking.
                        If virementInternational Is Nothing Then
                            reponse = AlerteAfficherMessage(7302, "", "", "")
                            Refresh()
                        End If
                        Select Case reponse
                            Case Windows.Forms.DialogResult.Yes

                                ' The country is validated against the id in the first row of
                                ' objTableTemp; a False result shows alert 8851 and cancels.
                                If Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(CType(cboCodePays, KryptonComboBox).SelectedValue, objTableTemp.Rows(0)("ID_BENEF")) = False Then
                                    AlerteAfficherMessage(8851, "", "", "")
                                    Return 3
                                Else
                                    ' This call must return True before the record is adopted;
                                    ' otherwise alert 8832 is shown and the routine returns 3
                                    ' without changing intIdBenef.
                                    If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) = True Then
                                        '-- la modification n'a pas été annulée donc on la teste sur plusieurs sociétés
                                        If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                            Return 3
                                        Else
                                            ' The stored beneficiary's id replaces -1, so the
                                            ' following save with code 1 updates that row instead
                                            ' of inserting a duplicate.
                                            intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                            Return 1
                                        End If
                                    Else
                                        AlerteAfficherMessage(8832, "", "", "")
                                        Return 3
                                    End If
                                End If

                            Case Windows.Forms.DialogResult.No
                                ' No still adopts the matching row's id, so the transfer points to
                                ' the existing beneficiary; 4 tells the caller not to overwrite it
                                ' with the form's values.
                                intIdBenef = CInt(ligneRecherche(0)("ID_BENEF"))
                                Return 4
                            Case Else
                                Return 3
                        End Select
                    Else
                        '-- la société n'est pas la société sélectionnée donc on pose la question
                        Dim ligne As DataRow = objTableTemp.Rows(0)
                        ' The beneficiary exists only in other companies. The placeholder name is
                        ' shown when SOC_CODE is DBNull or when the lookup below returns no row.
                        Dim strNomSociete As String = "(inconnue)"
                        If ligne("SOC_CODE") IsNot System.DBNull.Value Then
                            '-- l'élément a un champ 'Code société' correctement renseigné dans la base
                            Dim strRequete As String = "SELECT SOC_NOM from SOCIETE WHERE SOC_CODE = " & CInt(ligne("SOC_CODE")).ToString & ";"
                            Dim Resultat As DataTable = Nothing
                            Resultat = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
                            ' A Nothing or empty result keeps "(inconnue)", so the prompt always
                            ' has a name to display.
                            If Resultat IsNot Nothing AndAlso Resultat.Rows.Count <> 0 Then
                                strNomSociete = CStr(Resultat.Rows(0)("SOC_NOM")) ' le nom de la société 
                            End If
                        End If

                        Dim reponse As Windows.Forms.DialogResult = Windows.Forms.DialogResult.Yes
                        If virementInternational Is Nothing Then
                            ' Message 6512 receives the owning company's name as its first
                            ' parameter; as above, the prompt is skipped when
                            ' virementInternational is set.
                            reponse = AlerteAfficherMessage(6512, strNomSociete, "", "")
                            Refresh()
                        End If
                        If reponse = Windows.Forms.DialogResult.Yes Then
                            If Virements_Europeen.VirementsEuropeensTestEnregistrementBenefInt(CType(cboCodePays, KryptonComboBox).SelectedValue, objTableTemp.Rows(0)("ID_BENEF")) = False Then
                                AlerteAfficherMessage(8851, "", "", "")
                                Return 3
                            Else
                                ' This follows the same gate as the same-company path: validation,
                                ' then ConnexionVerouiller, then multi-company confirmation. Any
                                ' failure returns 3.
                                If TurboDLL.BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, objTableTemp.Rows(0)("ID_BENEF"), 0, General.gintSocieteSelectionne, -1, TurboDLL.General.ListeTypeElement.TYPE_BENEFINT, 0, -1) = True Then
                                    '-- la modification n'a pas été annulée donc on la teste sur plusieurs sociétés
                                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                        Return 3
                                    Else
                                        intIdBenef = objTableTemp.Rows(0)("ID_BENEF")
                                        ' This flag is set only on this path, where the matching
                                        ' beneficiary was found outside the selected company, so
                                        ' the caller can tell it apart from a same-company match.
                                        blnAjouterBenefASocieteSelectionnee = True
                                        Return 1
                                    End If
                                Else
                                    AlerteAfficherMessage(8832, "", "", "")
                                    Return 3
                                End If
                            End If
                        Else
                            Return 3
                        End If
                    End If
                End If
            Else
                ' The presence test succeeded but found no row, so the beneficiary is new and must
                ' be created.
                Return 2
            End If
        Else
            '-- anomalie de sql
            AlerteAfficherMessage(8124, "", "", "")
            ' A False presence test is reported with alert 8124 and cancels the save.
            Return 3
        End If
        ' Reached only for an existing beneficiary (intIdBenef <> -1) whose slots 0-7 all match
        ' donnees.
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same return codes for the bank account. It compares slots 8-11 when intIdCompte is
    ''' known, and otherwise searches objTableTemp as it stands by the account text, so the table
    ''' must already carry DOB_AGENCE and DOB_CODE columns.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer
        '-- un compte a été saisie ?
        If CType(cbosCompte, KryptonComboBox).Text = "" Then
            ' With no account entered there is nothing to check, and 0 is returned before the IBAN
            ' is rebuilt or any prompt appears.
            Return 0
        End If

        '-- Test si le compte a été modifié ou non
        '-- 1ère étape: la découpage de l'IBAN saisie en cinq zones a été modifié et qu'elle est correcte donc on la reconstruit
        Dim ibanDecoupe As String = RecupererIbanBban().Trim()

        If intIdCompte <> -1 Then
            ' Same layout as the beneficiary snapshot, because it is compared with the same
            ' donnees array by index.
            Dim donneesContenu(43) As String 'Tableau stockant le contenu du controle
            donneesContenu(0) = CType(cbosCodeBenef, KryptonComboBox).Text
            donneesContenu(1) = txtRaisonSociale.Text
            donneesContenu(2) = txtAdresse1.Text
            donneesContenu(3) = txtAdresse2.Text
            donneesContenu(4) = txtAdresse3.Text
            donneesContenu(5) = CType(cboCodePays, KryptonComboBox).SelectedValue
            donneesContenu(6) = txtIdentification.Text
            donneesContenu(7) = txtnumTelephone.Text

            donneesContenu(8) = CType(cbosCompte, KryptonComboBox).Text
            donneesContenu(9) = radBBAN.Checked
            donneesContenu(10) = ibanDecoupe
            donneesContenu(11) = CType(cbosBanque, KryptonComboBox).Text
            donneesContenu(12) = CType(cboCodePaysBanque, KryptonComboBox).SelectedValue
            donneesContenu(13) = txtAdresseBanque1.Text
            donneesContenu(14) = txtAdresseBanque2.Text
            donneesContenu(15) = txtAdresseBanque3.Text
            donneesContenu(16) = txtCodeBic.Text
            donneesContenu(17) = CType(cboDevise, KryptonComboBox).SelectedValue
            donneesContenu(18) = CStr(txtMontant.getMontant)
            donneesContenu(19) = txtReference.Text
            donneesContenu(20) = txtMotif1.Text
            donneesContenu(21) = txtMotif2.Text
            donneesContenu(22) = txtMotif3.Text
            donneesContenu(23) = txtMotif4.Text
            donneesContenu(24) = CType(cboPaysBDF, KryptonComboBox).Text
            donneesContenu(25) = CType(dtpDateExecution, DevExpress.XtraEditors.DateEdit).Text
            donneesContenu(26) = chkDateExecution.Checked
            donneesContenu(27) = CType(cboEco, KryptonComboBox).SelectedValue
            donneesContenu(28) = CType(cboFrais, KryptonComboBox).SelectedValue
            donneesContenu(29) = CType(cboModeReg, KryptonComboBox).SelectedValue
            donneesContenu(30) = txtRC1.Text
            donneesContenu(31) = txtRC2.Text
            donneesContenu(32) = txtRC3.Text
            donneesContenu(33) = radAchatDevise.Checked
            donneesContenu(34) = txtRefContrat.Text
            donneesContenu(35) = CType(dtpDateAchat, DevExpress.XtraEditors.DateEdit).Text
            donneesContenu(36) = txtCoursChange.Text
            donneesContenu(37) = chkBanqueInterm.Checked
            donneesContenu(38) = CType(cbosBanqueInterm, KryptonComboBox).Text
            donneesContenu(39) = CType(cboPaysBanqueInterm, KryptonComboBox).SelectedValue
            donneesContenu(40) = txtAdresse1BanqueInterm.Text
            donneesContenu(41) = txtAdresse2BanqueInterm.Text
            donneesContenu(42) = txtAdresse3BanqueInterm.Text
            donneesContenu(43) = txtCodeBICBanqueInterm.Text

            Dim i As Integer = 0

            ' Slots 8-11 hold the account text, the BBAN radio state, the rebuilt IBAN/BBAN and
            ' the bank name; a change in any of them triggers the single prompt.
            For i = 8 To 11
                '-- Test si le compte a été modifié ou non
                If donnees(i) <> donneesContenu(i) Then

                    '-- on pose la question
                    Dim reponse As Windows.Forms.DialogResult
                    reponse = AlerteAfficherMessage(7101, "", "", "")
                    Refresh()

                    Select Case reponse
                        Case Windows.Forms.DialogResult.Yes
                            ' The account is validated with the BBAN flag, bank country, BIC,
                            ' rebuilt number and current id; a False result shows alert 8852 and
                            ' cancels.
                            If Virements_Europeen.VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, txtCodeBic.Text, ibanDecoupe, intIdCompte) = False Then
                                AlerteAfficherMessage(8852, "", "", "")
                                Return 3
                            Else
                                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                    Return 3
                                Else
                                    ' In IBAN mode the duplicate check runs only when the rebuilt
                                    ' IBAN differs from txtIban1.Text. If the two are equal, the
                                    ' update is accepted at once. A False result from the
                                    ' duplicate check cancels with 3.
                                    If radIBAN.Checked = True Then
                                        If ibanDecoupe <> txtIban1.Text Then
                                            If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                                Return 3
                                            Else
                                                Return 1
                                            End If
                                        Else
                                            Return 1
                                        End If
                                    ElseIf radIBAN.Checked = False And ibanDecoupe <> "" Then
                                        If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                            Return 3
                                        Else
                                            Return 1
                                        End If
                                    Else
                                        '-- modification du compte bancaire autorisé
                                        Return 1
                                    End If

                                End If
                            End If
                        ' No keeps the stored account unchanged (4); any other answer cancels (3).
                        Case Windows.Forms.DialogResult.No
                            Return 4
                        Case Else
                            Return 3
                    End Select
                End If
            Next i
        Else
            '-- Récupérer les autres enregistrement slectionné en cours d'utilisation 
            '-- lire du 1er enregistrement valide du tableau
            If objTableTemp.Rows.Count <> 0 Then
                '-- on renvoie le nom du 1er compte trouvé
                Dim strFiltre As String = "DOB_AGENCE = '" & CType(cbosCompte, KryptonComboBox).Text.Replace("'", "''") & "'"
                Dim strTri As String = "DOB_AGENCE"
                Dim ligneRecherche() As DataRow = objTableTemp.Select(strFiltre, strTri, DataViewRowState.CurrentRows)
                '-- VRAI si le compte concerné existe déjà dans la même société
                If ligneRecherche IsNot Nothing AndAlso ligneRecherche.Length <> 0 Then
                    Dim reponse As Windows.Forms.DialogResult = Windows.Forms.DialogResult.Yes
                    If virementInternational Is Nothing Then
                        ' This prompt is also skipped when virementInternational is set, which
                        ' leaves reponse at Yes.
                        reponse = AlerteAfficherMessage(7305, "", "", "")
                        Refresh()

                    End If
                    Select Case reponse
                        Case Windows.Forms.DialogResult.Yes
                            ' Validation uses the matching row's DOB_CODE as the account id
                            ' instead of intIdCompte, which is still -1 here.
                            If Virements_Europeen.VirementsEuropeensTestEnregistrementCompteInt(radBBAN.Checked, CType(cboCodePaysBanque, KryptonComboBox).SelectedValue, txtCodeBic.Text, ibanDecoupe, CInt(ligneRecherche(0)("DOB_CODE"))) = False Then
                                AlerteAfficherMessage(8852, "", "", "")
                                Return 3
                            Else
                                If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                                    Return 3
                                Else
                                    '-- modification du compte bancaire autorisé
                                    '-- 1er test on fige le compte bancaire modifié
                                    intIdCompte = ligneRecherche(0)("DOB_CODE")
                                    ' With virementInternational set, the duplicate-IBAN check is
                                    ' skipped and the adopted account is accepted directly.
                                    If virementInternational IsNot Nothing Then
                                        Return 1
                                    Else

                                        '-- 2ème teste le IBAN modifié
                                        If radIBAN.Checked = True Then
                                            If ibanDecoupe <> txtIban1.Text Then
                                                If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                                    Return 3
                                                Else
                                                    Return 1
                                                End If
                                            Else
                                                Return 1
                                            End If
                                        ElseIf radIBAN.Checked = False And ibanDecoupe <> "" Then

                                            If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                                Return 3
                                            Else
                                                Return 1
                                            End If
                                        Else
                                            Return 1
                                        End If
                                    End If

                                End If
                            End If

                        Case Windows.Forms.DialogResult.No
                            ' No still adopts the existing account code but returns 4, so the
                            ' form's edits are not written to it.
                            intIdCompte = ligneRecherche(0)("DOB_CODE")
                            Return 4
                        Case Else
                            Return 3
                    End Select
                Else

                    '-- si ok, alors enregistrer dans la base et dans la fenêtre
                    '--modification confirmée, mais on teste d'abord si l'enregistrement avec l'IBAN saisi ne va pas créer de doublons
                    If General.GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6502) = False Then
                        Return 3
                    Else
                        ' With virementInternational set, the duplicate check is skipped and
                        ' creation is requested directly.
                        If virementInternational IsNot Nothing Then
                            Return 2
                        Else
                            If radIBAN.Checked = True Then
                                If ibanDecoupe <> txtIban1.Text Then
                                    If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                        Return 3
                                    Else
                                        Return 2
                                    End If
                                Else
                                    Return 2
                                End If
                            ElseIf radIBAN.Checked = False And ibanDecoupe <> "" Then
                                If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                    Return 3
                                Else
                                    Return 2
                                End If
                            Else
                                Return 2
                            End If

                        End If

                    End If

                End If
            Else
                '--- aucun benef ajouter pour cette société
                '--modification confirmée, mais on teste d'abord si l'enregistrement avec l'IBAN saisi ne va pas créer de doublons
                If virementInternational IsNot Nothing Then
                    Return 2
                Else
                    If radIBAN.Checked = True Then
                        ' Same rule as above: an IBAN identical to txtIban1.Text is not checked
                        ' for duplicates.
                        If ibanDecoupe <> txtIban1.Text Then
                            If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                                Return 3
                            Else
                                Return 2
                            End If
                        Else
                            Return 2
                        End If
                    ElseIf radIBAN.Checked = False And ibanDecoupe <> "" Then
                        ' A non-empty BBAN is always checked; a refusal cancels with 3.
                        If VirementsInternationaux.VirementsInternationauxEnregistrerSiDoublonIban(ibanDecoupe, intIdCompte) = False Then
                            Return 3
                        Else
                            Return 2
                        End If
                    Else
                        Return 2
                    End If

                End If
            End If
        End If
        ' Reached only when intIdCompte is known and slots 8-11 all match donnees.
        Return 0
    End Function

    ''' <summary>
    ''' Decides how the transfer itself is saved. It returns 1 to update when intIdVir is set, 2 to
    ''' insert when it is -1, and 3 when the presence test fails or the user does not confirm.
    ''' </summary>
    Private Function TestEnregistrerVirement() As Integer
        If Me.TestPresenceBaseVirement() = True Then
            ' objTableTemp is read right after TestPresenceBaseVirement. The confirmation with
            ' message 6542 is asked only when that table holds rows; with no rows the save
            ' proceeds without a prompt.
            If objTableTemp.Rows.Count <> 0 Then
                Dim reponse As Windows.Forms.DialogResult = AlerteAfficherMessage(6542, "", "", "")
                Refresh()
                Select Case reponse
                    Case Windows.Forms.DialogResult.Yes
                        If intIdVir = -1 Then
                            Return 2
                        Else
                            Return 1
                        End If
                    Case Else
                        ' Any answer other than Yes, including No, cancels here; unlike the other
                        ' two routines, this one never returns 4.
                        Return 3
                End Select
            Else
                If intIdVir = -1 Then
                    Return 2
                Else
                    Return 1
                End If
            End If
        Else
            ' A failed presence test cancels silently: no alert is shown by this routine.
            Return 3
        End If
    End Function

End Class
