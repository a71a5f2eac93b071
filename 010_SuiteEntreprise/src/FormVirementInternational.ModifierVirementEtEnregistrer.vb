' Saves an international transfer from this form: Enregistrer runs the bank, beneficiary, account
' and transfer checks in that order, and each check returns an EtatEnregistrementDesDonnees state.
' Only when none of them returns EtatErreur does it perform the matching add or modify calls, in
' the same order, with the beneficiary-to-company link between beneficiary and account. The form
' fields intIdBanque, intIdBenef and intIdCompte are shared by these steps: the checks may change
' them, and Enregistrer restores them if a check fails. ModifierVirement builds one UPDATE on
' VIREMENT from the controls, escaping text through EchapperTexteSQL. TestEnregistrerBanque
' decides whether the bank is ignored, added, modified or refused, using objTableTemp and the
' user's answers.
Imports System.Windows.Forms
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes privées"

    ''' <summary>
    ''' Builds a single UPDATE string clause by clause, each ending in ", " so the next one can be
    ''' appended, and returns False only when ExecuterRequete returns 0.
    ''' </summary>
    Private Function ModifierVirement() As Boolean

        Dim strReq As String
        Dim IbanBbanRecup As String
        Dim ctlCourant As Control
        Dim intIndiceControl As Integer
        Dim strNumCompte As String
        Dim ctlcourant2 As TextboxUtil

        'Recuperer le num compte dans le tableau avec la condition

        IbanBbanRecup = RecupererIbanBban()

        ' The company comes from the globally selected company id, not from a control.
        strReq = "UPDATE VIREMENT SET SOC_CODE = '" & gintSocieteSelectionne.ToString & "', "

        ' An account id of -1 means no account is attached, so the code stores '0' rather than
        ' '-1'.
        If intIdCompte <> -1 Then
            strReq = strReq & "DOB_CODE = '" & intIdCompte.ToString & "', "
        Else
            strReq = strReq & "DOB_CODE = '0', "
        End If

        strReq = strReq & "BENEF_CODE = '" & EchapperTexteSQL(cbosCodeBenef.Text) & "', " & _
                        "ID_BENEF= '" & intIdBenef.ToString & "', " & _
                        "VIR_RS= '" & EchapperTexteSQL(txtRaisonSociale.Text) & "', " & _
                        "VIR_AD1= '" & EchapperTexteSQL(txtAdresse1.Text) & "', " & _
                        "VIR_AD2= '" & EchapperTexteSQL(txtAdresse2.Text) & "', " & _
                        "VIR_AD3= '" & EchapperTexteSQL(txtAdresse3.Text) & "', " & _
                        "VIR_BENEF_CODEPAYS= '" & EchapperTexteSQL(TransformeCStr(cboCodePays.SelectedValue, False, True)) & "', " & _
                        "VIR_TEL= '" & EchapperTexteSQL(txtnumTelephone.Text) & "', " & _
                        "VIR_IDNAT= '" & EchapperTexteSQL(txtIdentification.Text) & "', " & _
                        "VIR_AGENCE= '" & EchapperTexteSQL(cbosCompte.Text) & "', "

        ' With no bank id, ID_BANQUE is set to NULL and every bank text column is blanked, so
        ' details left from an earlier bank are not kept.
        If intIdBanque <> -1 Then
            strReq = strReq & "ID_BANQUE = '" & intIdBanque.ToString & "', " & _
                            "VIR_BQE_NOM= '" & EchapperTexteSQL(cbosBanque.Text) & "', " & _
                            "VIR_BQE_CODEPAYS= '" & EchapperTexteSQL(TransformeCStr(cboCodePaysBanque.SelectedValue, False, True)) & "', " & _
                            "VIR_BQE_AD1= '" & EchapperTexteSQL(txtAdresseBanque1.Text) & "', " & _
                            "VIR_BQE_AD2= '" & EchapperTexteSQL(txtAdresseBanque2.Text) & "', " & _
                            "VIR_BQE_AD3= '" & EchapperTexteSQL(txtAdresseBanque3.Text) & "', " & _
                            "VIR_BQE_BIC= '" & EchapperTexteSQL(txtCodeBic.Text) & "', "
        Else
            strReq = strReq & "ID_BANQUE = NULL, " & _
                                "VIR_BQE_NOM= '', " & _
                                "VIR_BQE_CODEPAYS= '', " & _
                                "VIR_BQE_AD1= '', " & _
                                "VIR_BQE_AD2= '', " & _
                                "VIR_BQE_AD3= '', " & _
                                "VIR_BQE_BIC= '', "

        End If

        ' Picks what goes into VIR_IBAN/VIR_TYPE: when IBAN is chosen and the recovered value is
        ' exactly the first IBAN box's text, both are stored empty.
        If (radIBAN.Checked = True) AndAlso (IbanBbanRecup = txtIban1.Text) Then
            strReq = strReq & "VIR_IBAN = '', "
            strReq = strReq & "VIR_TYPE ='', "
        Else
            ' BBAN chosen with nothing recovered also stores empty IBAN and type.
            If (radIBAN.Checked = False And IbanBbanRecup = "") Then
                strReq = strReq & "VIR_IBAN = '', "
                strReq = strReq & "VIR_TYPE ='', "
            Else
                ' For IBAN, or for BBAN entered through the unknown-format panel, the recovered
                ' string is stored as is.
                If radIBAN.Checked = True Or (radBBAN.Checked = True And pnlBbanInconnu.Enabled = True) Then
                    strReq = strReq & "VIR_IBAN= '" & EchapperTexteSQL(IbanBbanRecup) & "', "
                Else
                    ' Known-format BBAN: the number is rebuilt from txtBban1 to txtBban4, each
                    ' padded with spaces to its MaxLength so every part keeps a fixed position.
                    ' Example with max lengths 5, 5, 11 and 2: "12345" and "67" followed by two
                    ' empty boxes give "12345" + "67   " + 11 spaces + 2 spaces, and TrimEnd
                    ' reduces this to "1234567".
                    ctlCourant = Nothing
                    ctlcourant2 = Nothing
                    intIndiceControl = 0
                    strNumCompte = ""
                    ' The outer index loop fixes the order 1 to 4 whatever order the panel's
                    ' Controls collection has; each pass scans the whole panel for the box with
                    ' that name.
                    For intIndiceControl = 1 To 4
                        For Each ctlCourant In pnlBbanConnu.Controls
                            If ctlCourant.Name = "txtBban" & CStr(intIndiceControl) Then
                                ctlcourant2 = CType(ctlCourant, TextboxUtil)
                                ' A text already at or above MaxLength is appended unpadded.
                                If CType(ctlcourant2, TextboxUtil).Text.Length < CType(ctlcourant2, TextboxUtil).Properties.MaxLength Then
                                    strNumCompte = strNumCompte & CType(ctlcourant2, TextboxUtil).Text & Microsoft.VisualBasic.Space(CType(ctlcourant2, TextboxUtil).Properties.MaxLength - CType(ctlcourant2, TextboxUtil).Text.Length)
                                Else
                                    strNumCompte = strNumCompte & CType(ctlcourant2, TextboxUtil).Text
                                End If
                            End If
                        Next ctlCourant
                    Next intIndiceControl
                    ' Trailing spaces from padding are removed; inner spaces between parts stay.
                    strNumCompte = strNumCompte.TrimEnd()
                    ' When profile management is on, the current profile forbids client
                    ' management, the user is not an administrator and the rebuilt number is
                    ' empty, the value from RecupererIbanBban is used instead. The configuration
                    ' values are decrypted before being compared with "oui".
                    If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso gblnProfilEnCoursAdministrateur = False AndAlso IsEmpty(strNumCompte, True) Then
                        strNumCompte = RecupererIbanBban()

                    End If

                    strReq = strReq & "VIR_IBAN= '" & EchapperTexteSQL(strNumCompte) & "', "
                End If
                ' VIR_TYPE is '1' for IBAN and '2' in every other case that reaches here.
                If radIBAN.Checked = True Then
                    strReq = strReq & "VIR_TYPE ='1', "
                Else
                    strReq = strReq & "VIR_TYPE ='2', "
                End If
            End If
        End If
        ' The amount and the number of decimals are inserted without quotes, so they must already
        ' be in SQL numeric form.
        strReq = strReq & "VIR_MONTANT= " & txtMontant.getMontant() & ", " &
        "VIR_DEVISE = '" & EchapperTexteSQL(TurboDLL.General.TransformeCStr(cboDevise.SelectedValue, False, True)) & "', " &
        "VIR_NBDECIMALE = " & strNbDecimales & ", " &
        "VIR_REF_OPE= '" & EchapperTexteSQL(txtReference.Text) & "', " &
        "VIR_MOTIF1= '" & EchapperTexteSQL(txtMotif1.Text) & "', " &
        "VIR_MOTIF2= '" & EchapperTexteSQL(txtMotif2.Text) & "', " &
        "VIR_MOTIF3= '" & EchapperTexteSQL(txtMotif3.Text) & "', " &
        "VIR_MOTIF4= '" & EchapperTexteSQL(txtMotif4.Text) & "', "

        ' The execution date is written only when its checkbox is ticked; otherwise the column
        ' becomes NULL.
        If chkDateExecution.Checked = True Then
            strReq = strReq & "VIR_EXECUTION= " & TurboDLL.General.FormaterDate(dtpDateExecution.Text, False) & ", "
        Else
            strReq = strReq & "VIR_EXECUTION=NULL, "
        End If

        strReq = strReq & "VIR_CODEPAYS_BDF = '" & EchapperTexteSQL(TurboDLL.General.TransformeCStr(cboPaysBDF.SelectedValue, False, True)) & "', " &
                        "VIR_ECO = '" & EchapperTexteSQL(TurboDLL.General.TransformeCStr(cboEco.SelectedValue, False, True)) & "', " &
                        "VIR_FRAIS = '" & EchapperTexteSQL(TurboDLL.General.TransformeCStr(cboFrais.SelectedValue, False, True)) & "', " &
                        "VIR_MODE_REG = '" & EchapperTexteSQL(TurboDLL.General.TransformeCStr(cboModeReg.SelectedValue, False, True)) & "', "

        ' When blnRemplirCombo is set, the RC, contract and intermediary values come from
        ' strDonneesVirInt instead of the controls. Slots 0 to 2 hold RC1 to RC3, slot 3 the
        ' contract flag with 4 to 6 its reference, date and rate, and slot 7 the intermediary flag
        ' with 8 to 13 its fields.
        If blnRemplirCombo = True Then
            strReq = strReq & "VIR_RC1 = '" & EchapperTexteSQL(strDonneesVirInt(0)) & "', " &
                            "VIR_RC2 = '" & EchapperTexteSQL(strDonneesVirInt(1)) & "', " &
                            "VIR_RC3 = '" & EchapperTexteSQL(strDonneesVirInt(2)) & "', "

            ' CBool parses the stored flag string, such as "True" or "False"; a string that is not
            ' a boolean raises an InvalidCastException.
            If CBool(strDonneesVirInt(3)) = True Then
                strReq = strReq & "VIR_REF_CONTRAT = '" & EchapperTexteSQL(strDonneesVirInt(4)) & "', " &
                                "VIR_DATE_ACHAT = " & TurboDLL.General.FormaterDate(strDonneesVirInt(5), False) & ", " &
                                "VIR_TAUX = " & BaseDeDonnees.FormaterMontantSQL(strDonneesVirInt(6)) & ", "
            Else
                ' Without a contract the reference is blanked and the date and rate are set to
                ' NULL.
                strReq = strReq & "VIR_REF_CONTRAT = '', " &
                                "VIR_DATE_ACHAT = NULL, " &
                                "VIR_TAUX = NULL, "
            End If
            If CBool(strDonneesVirInt(7)) = True Then
                strReq = strReq & "VIR_BQEINTERMEDIAIRE_NOM = '" & EchapperTexteSQL(strDonneesVirInt(8)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_PAYS = '" & EchapperTexteSQL(strDonneesVirInt(9)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD1 = '" & EchapperTexteSQL(strDonneesVirInt(10)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD2 = '" & EchapperTexteSQL(strDonneesVirInt(11)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD3 = '" & EchapperTexteSQL(strDonneesVirInt(12)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_BIC = '" & EchapperTexteSQL(strDonneesVirInt(13)) & "', "
            Else
                strReq = strReq & "VIR_BQEINTERMEDIAIRE_NOM = '', " &
                                "VIR_BQEINTERMEDIAIRE_PAYS = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD1 = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD2 = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD3 = '', " &
                                "VIR_BQEINTERMEDIAIRE_BIC = '', "
            End If
        Else

            ' Otherwise the same columns are read from the form: radAchatDevise2 enables the
            ' contract fields and chkBanqueInterm enables the intermediary bank fields.
            strReq = strReq & "VIR_RC1 = '" & EchapperTexteSQL(txtRC1.Text) & "', " &
                                "VIR_RC2 = '" & EchapperTexteSQL(txtRC2.Text) & "', " &
                                "VIR_RC3 = '" & EchapperTexteSQL(txtRC3.Text) & "', "
            If radAchatDevise2.Checked = True Then
                strReq = strReq & "VIR_REF_CONTRAT = '" & EchapperTexteSQL(txtRefContrat.Text) & "', " &
                                 "VIR_DATE_ACHAT = " & TurboDLL.General.FormaterDate(dtpDateAchat.Text, False) & ", " &
                                 "VIR_TAUX = " & BaseDeDonnees.FormaterMontantSQL(txtCoursChange.getNombre) & ", "
            Else
                strReq = strReq & "VIR_REF_CONTRAT = '', " &
                                 "VIR_DATE_ACHAT = NULL, " &
                                 "VIR_TAUX = NULL, "
            End If
            If chkBanqueInterm.Checked = True Then
                strReq = strReq & "VIR_BQEINTERMEDIAIRE_NOM = '" & EchapperTexteSQL(cbosBanqueInterm.Text) & "', " &
                                "VIR_BQEINTERMEDIAIRE_PAYS = '" & EchapperTexteSQL(TransformeCStr(cboPaysBanqueInterm.SelectedValue, False, True)) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD1 = '" & EchapperTexteSQL(txtAdresse1BanqueInterm.Text) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD2 = '" & EchapperTexteSQL(txtAdresse2BanqueInterm.Text) & "', " &
                                "VIR_BQEINTERMEDIAIRE_AD3 = '" & EchapperTexteSQL(txtAdresse3BanqueInterm.Text) & "', " &
                                "VIR_BQEINTERMEDIAIRE_BIC = '" & EchapperTexteSQL(txtCodeBICBanqueInterm.Text) & "', "
            Else
                strReq = strReq & "VIR_BQEINTERMEDIAIRE_NOM = '', " &
                                "VIR_BQEINTERMEDIAIRE_PAYS = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD1 = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD2 = '', " &
                                "VIR_BQEINTERMEDIAIRE_AD3 = '', " &
                                "VIR_BQEINTERMEDIAIRE_BIC = '', "
            End If
        End If
        ' The VIR_FRAIS_* columns and the qualification date are always reset on update, whatever
        ' the form shows.
        strReq = strReq & "VIR_FRAIS_INTITULE = '', " &
                        "VIR_FRAIS_DEVISE = '', " &
                        "VIR_FRAIS_CODE_PAYS = '', " &
                        "VIR_FRAIS_NBDECIMALE = NULL, " &
                        "VIR_FRAIS_IBAN = '', " &
                        "VIR_FRAIS_TYPE = '', " &
                        "VIR_DATE_QUALIF = '', "

        ' The module code is 2 for MT101 and 0 for VIRINT; for any other selected module,
        ' VIR_MODULE is left out and keeps its stored value.
        If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            strReq = strReq & "VIR_MODULE = 2, "
        ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule Then
            strReq = strReq & "VIR_MODULE = 0, "
        End If

        ' 'D' is stored only when the global qualifier setting is 1 and the debit-account currency
        ' box is ticked; every other case stores 'T'. This is the last SET clause, so it has no
        ' trailing comma.
        If gintQualifiantMontantOrdre = 1 Then
            If chkDeviseCompteDebiter.Checked = True Then
                strReq = strReq & " VIR_QUALIFIANT_MONTANT_ORDRE = 'D'"
            Else
                strReq = strReq & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
            End If
        Else
            strReq = strReq & " VIR_QUALIFIANT_MONTANT_ORDRE = 'T'"
        End If

        ' Only the row of the transfer being edited, intIdVir, is targeted.
        strReq = strReq & "WHERE VIR_NUM=" & intIdVir & ";"

        ' A return of 0 from ExecuterRequete is treated as failure, and any other value as
        ' success.
        If ExecuterRequete(strReq, ListeModule.ModuleVIRINT.BDD(), True, Nothing, True, -1, Nothing) = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a SQL string literal, for example
    ''' "O'Neil" becomes "O''Neil"; Nothing becomes an empty string.
    ''' </summary>
    Private Function EchapperTexteSQL(ByVal strValeur As String) As String
        If strValeur Is Nothing Then
            Return ""
        End If
        Return strValeur.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs every check before any write, so an error in a later check stops the save before
    ''' anything is written. Returns False after the first failed write, once message 8124 has been
    ''' shown.
    ''' </summary>
    Private Function Enregistrer() As Boolean

        Dim intRetourTestBanque As Integer
        Dim intRetourTestBenef As Integer
        Dim intRetourTestCompte As Integer
        Dim intRetourTestVirement As Integer
        Dim blnRetourEnregistrement As Boolean = True
        Dim intSauvegardeIdCompte As Integer
        Dim intSauvegardeIdBenef As Integer
        Dim intSauvegardeIdBanque As Integer

        ' The ids are saved here because the checks may replace them, for example
        ' TestEnregistrerBanque can adopt an existing bank's id.
        intSauvegardeIdCompte = intIdCompte
        intSauvegardeIdBenef = intIdBenef
        intSauvegardeIdBanque = intIdBanque

        'Tester toutes les données avant d'enregistrer
        If virementInternational Is Nothing Then
            blnPoserQuestion = True
        Else
            blnPoserQuestion = False
        End If

        intRetourTestBanque = TestEnregistrerBanque()

        ' After a bank check error only the bank id needs restoring, since the other checks have
        ' not run yet.
        If intRetourTestBanque = CInt(EtatEnregistrementDesDonnees.EtatErreur) Then
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        intRetourTestBenef = TestEnregistrerBeneficiaire()

        If intRetourTestBenef = CInt(EtatEnregistrementDesDonnees.EtatErreur) Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque

            Return False
        End If

        intRetourTestCompte = 0

        intRetourTestCompte = TestEnregistrerCompte()

        If intRetourTestCompte = CInt(EtatEnregistrementDesDonnees.EtatErreur) Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque

            Return False
        End If

        intRetourTestVirement = TestEnregistrerVirement()

        If intRetourTestVirement = CInt(EtatEnregistrementDesDonnees.EtatErreur) Then
            intIdCompte = intSauvegardeIdCompte
            intIdBenef = intSauvegardeIdBenef
            intIdBanque = intSauvegardeIdBanque
            Return False
        End If

        ' Only EtatModifier and EtatAjouter cause a write; EtatIgnorer and EtatRefuser leave
        ' blnRetourEnregistrement unchanged, which is still True here because every earlier
        ' failure has already returned.
        If intRetourTestBanque = CInt(EtatEnregistrementDesDonnees.EtatModifier) Then
            blnRetourEnregistrement = ModifierBanque()
        ElseIf intRetourTestBanque = CInt(EtatEnregistrementDesDonnees.EtatAjouter) Then
            blnRetourEnregistrement = AjouterBanque()
        End If

        If blnRetourEnregistrement = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intRetourTestBenef = CInt(EtatEnregistrementDesDonnees.EtatModifier) Then
            blnRetourEnregistrement = ModifierBeneficiaire()
        ElseIf intRetourTestBenef = CInt(EtatEnregistrementDesDonnees.EtatAjouter) Then
            blnRetourEnregistrement = AjouterBeneficiaire()
        End If

        If blnRetourEnregistrement = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The beneficiary is linked to the selected company only when that flag is set, after the
        ' beneficiary itself has been saved so that its id is known.
        If blnAjouterBenefASocieteSelectionnee = True Then
            blnRetourEnregistrement = AjouterSocieteBenef()
        End If

        If blnRetourEnregistrement = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        If intRetourTestCompte = CInt(EtatEnregistrementDesDonnees.EtatModifier) Then
            blnRetourEnregistrement = ModifierCompte()

        ElseIf intRetourTestCompte = CInt(EtatEnregistrementDesDonnees.EtatAjouter) Then
            blnRetourEnregistrement = AjouterCompte()
        End If

        If blnRetourEnregistrement = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        ' The transfer is written last, so the bank, beneficiary and account ids it references
        ' have already been added or updated.
        If intRetourTestVirement = CInt(EtatEnregistrementDesDonnees.EtatModifier) Then
            blnRetourEnregistrement = ModifierVirement()

        ElseIf intRetourTestVirement = CInt(EtatEnregistrementDesDonnees.EtatAjouter) Then
            blnRetourEnregistrement = AjouterVirement()
        End If

        If blnRetourEnregistrement = False Then
            AlerteAfficherMessage(8124, "", "", "")
            Return False
        End If

        Return blnRetourEnregistrement
    End Function

    ''' <summary>
    ''' Returns EtatIgnorer when no bank name is entered, and EtatAjouter when the name is not found
    ''' in the base. For a known bank it returns EtatModifier, EtatRefuser or EtatErreur depending
    ''' on the user's answers, the BIC/country check and the lock.
    ''' </summary>
    Private Function TestEnregistrerBanque() As Integer

        'code banque revalider avec l'Iban bban qui pourrait contenir des diferences
        Dim ListeDonnees() As String
        ' Filled from RecupererIbanBban; it is stored in slot 10 of ListeDonnees, which the
        ' comparison loop below does not read.
        Dim CodeBanqueRevalider As String
        Dim intIndex As Integer
        Dim btnAlerte As DialogResult
        Dim btnReponse As DialogResult

        ' An empty bank name skips the bank step entirely.
        If cbosBanque.Text = "" Then
            Return EtatEnregistrementDesDonnees.EtatIgnorer
        Else
            ' The presence test fills objTableTemp with the matching bank rows; if the test itself
            ' fails, error 8124 is shown.
            If Not VirementsInternationauxTestPresenceBaseBanque(objTableTemp, intIdBanque, cbosBanque.Text) Then
                AlerteAfficherMessage(8124, "", "", "")
                Return EtatEnregistrementDesDonnees.EtatErreur
            Else
                If objTableTemp.Rows.Count <> 0 Then
                    ' A bank already selected on the form (id not -1): its edited fields are
                    ' compared with the loaded values.
                    If intIdBanque <> -1 Then


                        CodeBanqueRevalider = RecupererIbanBban().Trim

                        ' ListeDonnees has 44 slots (0 to 43) in the same layout as donnees.
                        ' Booleans and SelectedValue objects are converted to strings on
                        ' assignment, so a checked box becomes "True".
                        ReDim ListeDonnees(43)

                        ListeDonnees(0) = cbosCodeBenef.Text
                        ListeDonnees(1) = txtRaisonSociale.Text
                        ListeDonnees(2) = txtAdresse1.Text
                        ListeDonnees(3) = txtAdresse2.Text
                        ListeDonnees(4) = txtAdresse3.Text
                        ListeDonnees(5) = cboCodePays.SelectedValue
                        ListeDonnees(6) = txtIdentification.Text
                        ListeDonnees(7) = txtnumTelephone.Text
                        ListeDonnees(8) = cbosCompte.Text
                        ListeDonnees(9) = radBBAN.Checked
                        ListeDonnees(10) = CodeBanqueRevalider
                        ListeDonnees(11) = cbosBanque.Text
                        ListeDonnees(12) = cboCodePaysBanque.SelectedValue
                        ListeDonnees(13) = txtAdresseBanque1.Text
                        ListeDonnees(14) = txtAdresseBanque2.Text
                        ListeDonnees(15) = txtAdresseBanque3.Text
                        ListeDonnees(16) = txtCodeBic.Text


                        ListeDonnees(17) = cboDevise.SelectedValue
                        ListeDonnees(18) = txtMontant.getMontant()
                        ListeDonnees(19) = txtReference.Text
                        ListeDonnees(20) = txtMotif1.Text
                        ListeDonnees(21) = txtMotif2.Text
                        ListeDonnees(22) = txtMotif3.Text
                        ListeDonnees(23) = txtMotif4.Text
                        ListeDonnees(24) = cboPaysBDF.Text
                        ListeDonnees(25) = dtpDateExecution.Text
                        ListeDonnees(26) = chkDateExecution.Checked
                        ListeDonnees(27) = cboEco.SelectedValue
                        ListeDonnees(28) = cboFrais.SelectedValue
                        ListeDonnees(29) = cboModeReg.SelectedValue
                        ListeDonnees(30) = txtRC1.Text
                        ListeDonnees(31) = txtRC2.Text
                        ListeDonnees(32) = txtRC3.Text
                        ListeDonnees(33) = radAchatDevise.Checked
                        ListeDonnees(34) = txtRefContrat.Text
                        ListeDonnees(35) = dtpDateAchat.Text
                        ListeDonnees(36) = txtCoursChange.Text
                        ListeDonnees(37) = chkBanqueInterm.Checked
                        ListeDonnees(38) = cbosBanqueInterm.Text
                        ListeDonnees(39) = cboPaysBanqueInterm.SelectedValue
                        ListeDonnees(40) = txtAdresse1BanqueInterm.Text
                        ListeDonnees(41) = txtAdresse2BanqueInterm.Text
                        ListeDonnees(42) = txtAdresse3BanqueInterm.Text
                        ListeDonnees(43) = txtCodeBICBanqueInterm.Text

                        ' Only slots 11 to 16 are compared: bank name, country, three address
                        ' lines and BIC. The first difference asks the user once and returns; if
                        ' nothing differs, the loop ends and the method returns EtatIgnorer.
                        For intIndex = 11 To 16
                            If donnees(intIndex) <> ListeDonnees(intIndex) Then
                                btnAlerte = AlerteAfficherMessage(7113, "", "", "")
                                Me.Refresh()
                                If btnAlerte = System.Windows.Forms.DialogResult.Yes Then
                                    If donnees(12) <> ListeDonnees(12) OrElse donnees(16) <> ListeDonnees(16) Then
                                        If VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, intIdBanque) = False Then
                                            AlerteAfficherMessage(8850, "", "", "")
                                            Return EtatEnregistrementDesDonnees.EtatErreur
                                        End If

                                    End If
                                    ' The bank row must be locked for this user and company as
                                    ' TYPE_BANQUEINT before it may be modified; failing to lock it
                                    ' shows 8835.
                                    If ConnexionVerouiller(gintIdUtilisateur, intIdBanque, Nothing, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                        Return EtatEnregistrementDesDonnees.EtatModifier
                                    Else
                                        AlerteAfficherMessage(8835, "", "", "")
                                        Return EtatEnregistrementDesDonnees.EtatErreur
                                    End If
                                ElseIf btnAlerte = System.Windows.Forms.DialogResult.No Then
                                    ' No keeps the stored bank unchanged; Enregistrer then
                                    ' performs no bank write.
                                    Return EtatEnregistrementDesDonnees.EtatRefuser

                                Else
                                    ' Any other answer, such as a cancel, aborts the whole save.
                                    Return EtatEnregistrementDesDonnees.EtatErreur
                                End If

                            End If
                        Next
                    Else
                        ' A bank with this name exists but none is selected on the form. When
                        ' editing an existing transfer it is reused without asking; for a new
                        ' transfer message 7304 asks first.
                        btnReponse = System.Windows.Forms.DialogResult.Yes

                        If virementInternational Is Nothing Then
                            btnReponse = AlerteAfficherMessage(7304, "", "", "")
                            Me.Refresh()
                        End If
                        If btnReponse = System.Windows.Forms.DialogResult.Yes Then
                            ' The first matching row's ID_BANQUE is the bank that is validated,
                            ' locked and adopted.
                            If VirementsEuropeensTestEnregistrementBanqueInt(cboCodePaysBanque.SelectedValue, txtCodeBic.Text, objTableTemp.Rows(CInt(0))("ID_BANQUE")) = False Then
                                AlerteAfficherMessage(8850, "", "", "")
                                Return EtatEnregistrementDesDonnees.EtatErreur
                            End If

                            If ConnexionVerouiller(gintIdUtilisateur, objTableTemp.Rows(CInt(0))("ID_BANQUE"), Nothing, gintSocieteSelectionne, -1, ListeTypeElement.TYPE_BANQUEINT, 0, 1) Then
                                ' The form now points at the existing bank, which is why
                                ' Enregistrer saved the previous id so it can restore it.
                                intIdBanque = objTableTemp.Rows(CInt(0))("ID_BANQUE")
                                Return EtatEnregistrementDesDonnees.EtatModifier
                            Else
                                AlerteAfficherMessage(8835, "", "", "")
                                Return EtatEnregistrementDesDonnees.EtatErreur
                            End If
                        ElseIf btnReponse = System.Windows.Forms.DialogResult.No Then
                            Return EtatEnregistrementDesDonnees.EtatRefuser

                        Else
                            Return EtatEnregistrementDesDonnees.EtatErreur
                        End If
                    End If

                Else
                    ' No bank of that name exists, so a new one will be added.
                    Return EtatEnregistrementDesDonnees.EtatAjouter
                End If
            End If

        End If

        Return EtatEnregistrementDesDonnees.EtatIgnorer
    End Function

#End Region


End Class
