' Builds SQL text from the international transfer form's controls and runs it through
' BaseDeDonnees against the ModuleVIRINT database. ModifierBanque writes the bank fields back to
' the BANQUE row held in intIdBanque. AjouterVirement inserts one VIREMENT row from the
' beneficiary, bank, account number, amount, purpose, execution, currency purchase and
' intermediary bank fields, then reads back the new row's number into intIdVir. Free text goes
' through ProtegerApostrophes before being placed between quotes, while combo codes go through
' TransformeCStr. Both methods return False when the executor reports zero, and AjouterVirement
' also does so when the read-back finds no row.
Imports TurboDLL
Imports ControlUtil
Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Double les apostrophes d'une valeur insérée dans une requête
    ''' </summary>
    Private Function ProtegerApostrophes(ByVal strValeur As String) As String
        ' Each single quote becomes two, so "rue de l'Eglise" becomes "rue de l''Eglise", which a
        ' quoted SQL literal reads back as one quote.
        Return Replace(strValeur, "'", "''")
    End Function

    ''' <summary>
    ''' Permet de modifier une banque
    ''' </summary>
    Private Function ModifierBanque() As Boolean
        Dim strRequete As String
        strRequete = "UPDATE BANQUE SET "
        ' The country code comes from the combo's SelectedValue through TransformeCStr, not
        ' ProtegerApostrophes; the name, address and BIC texts are escaped.
        strRequete = strRequete & "BQE_CODEPAYS='" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', "
        strRequete = strRequete & "BQE_NOM='" & ProtegerApostrophes(cbosBanque.Text) & "', "
        strRequete = strRequete & "BQE_AD1='" & ProtegerApostrophes(txtAdresseBanque1.Text) & "', "
        strRequete = strRequete & "BQE_AD2='" & ProtegerApostrophes(txtAdresseBanque2.Text) & "', "
        strRequete = strRequete & "BQE_AD3='" & ProtegerApostrophes(txtAdresseBanque3.Text) & "', "
        strRequete = strRequete & "BQE_BIC='" & ProtegerApostrophes(txtCodeBic.Text) & "'"
        ' The row is chosen by intIdBanque, appended without quotes as a number.
        strRequete = strRequete & " WHERE ID_BANQUE=" & intIdBanque.ToString & ";"
        ' A zero result from ExecuterRequete counts as failure; any other value counts as success.
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Permet d'ajouter un virement à la base
    ''' </summary>
    Private Function AjouterVirement() As Boolean
        Dim strRequete, strRequete1 As String
        Dim strIbanBban As String
        ' Read once here and reused below, where comparing it with txtIban1's text and with ""
        ' decides whether an account number is stored.
        strIbanBban = RecupererIbanBban()
        'Définir la requete
        strRequete = "INSERT INTO VIREMENT ( "
        strRequete = strRequete & "SOC_CODE, "
        strRequete = strRequete & "DOB_CODE, "
        strRequete = strRequete & "BENEF_CODE, ID_BENEF, "
        strRequete = strRequete & "VIR_RS, "
        strRequete = strRequete & "VIR_AD1, "
        strRequete = strRequete & "VIR_AD2, "
        strRequete = strRequete & "VIR_AD3, "
        strRequete = strRequete & "VIR_BENEF_CODEPAYS, "
        strRequete = strRequete & "VIR_TEL, "
        strRequete = strRequete & "VIR_IDNAT, "
        strRequete = strRequete & "VIR_AGENCE, "
        strRequete = strRequete & "ID_BANQUE, "
        strRequete = strRequete & "VIR_BQE_NOM, "
        strRequete = strRequete & "VIR_BQE_CODEPAYS, "
        strRequete = strRequete & "VIR_BQE_AD1, "
        strRequete = strRequete & "VIR_BQE_AD2, "
        strRequete = strRequete & "VIR_BQE_AD3, "
        strRequete = strRequete & "VIR_BQE_BIC, "
        strRequete = strRequete & "VIR_REPERE, "
        strRequete = strRequete & "VIR_IBAN, "
        strRequete = strRequete & "VIR_TYPE, "
        strRequete = strRequete & "VIR_MONTANT, "
        strRequete = strRequete & "VIR_DEVISE, "
        strRequete = strRequete & "VIR_NBDECIMALE, "
        strRequete = strRequete & "VIR_REF_OPE, "
        strRequete = strRequete & "VIR_MOTIF1, "
        strRequete = strRequete & "VIR_MOTIF2, "
        strRequete = strRequete & "VIR_MOTIF3, "
        strRequete = strRequete & "VIR_MOTIF4, "
        strRequete = strRequete & "VIR_EXECUTION, "
        strRequete = strRequete & "VIR_CODEPAYS_BDF, "
        strRequete = strRequete & "VIR_ECO, "
        strRequete = strRequete & "VIR_FRAIS, "
        strRequete = strRequete & "VIR_MODE_REG, "
        strRequete = strRequete & "VIR_RC1, "
        strRequete = strRequete & "VIR_RC2, "
        strRequete = strRequete & "VIR_RC3, "
        strRequete = strRequete & "VIR_REF_CONTRAT, "
        strRequete = strRequete & "VIR_DATE_ACHAT, "
        strRequete = strRequete & "VIR_TAUX, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_NOM, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_PAYS, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_AD1, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_AD2, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_AD3, "
        strRequete = strRequete & "VIR_BQEINTERMEDIAIRE_BIC, "
        strRequete = strRequete & "VIR_FRAIS_INTITULE, "
        strRequete = strRequete & "VIR_FRAIS_DEVISE, "
        strRequete = strRequete & "VIR_FRAIS_CODE_PAYS, "
        strRequete = strRequete & "VIR_FRAIS_NBDECIMALE, "
        strRequete = strRequete & "VIR_FRAIS_IBAN, "
        strRequete = strRequete & "VIR_FRAIS_TYPE, "
        strRequete = strRequete & "VIR_DATE_QUALIF, "
        strRequete = strRequete & "VIR_MODULE, "
        strRequete = strRequete & "VIR_QUALIFIANT_MONTANT_ORDRE"
        strRequete = strRequete & ") VALUES ( "

        'VALEURS
        strRequete = strRequete & "'" & gintSocieteSelectionne & "', "
        ' -1 means no debit account, and '0' is stored in DOB_CODE instead; the read-back query
        ' below applies the same rule.
        If intIdCompte <> -1 Then
            strRequete = strRequete & "'" & intIdCompte & "', "
        Else
            strRequete = strRequete & "'0', "
        End If

        strRequete = strRequete & "'" & ProtegerApostrophes(cbosCodeBenef.Text) & "', '" & intIdBenef.ToString & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtRaisonSociale.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse1.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse2.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse3.Text) & "', "
        strRequete = strRequete & "'" & TransformeCStr(cboCodePays.SelectedValue, False, True) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtnumTelephone.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtIdentification.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(cbosCompte.Text) & "', "
        ' With no bank (-1), ID_BANQUE gets NULL and the six bank text columns get empty strings,
        ' keeping seven values for the seven columns ID_BANQUE to VIR_BQE_BIC.
        If intIdBanque <> -1 Then
            strRequete = strRequete & "'" & intIdBanque.ToString & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(cbosBanque.Text) & "', "
            strRequete = strRequete & "'" & TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresseBanque1.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresseBanque2.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresseBanque3.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtCodeBic.Text) & "', "
        Else
            strRequete = strRequete & "NULL, '', '', '', '', '', '', "
        End If
        ' VIR_REPERE gets the filter combo's text only when the filter box is ticked.
        If chkFiltre.Checked Then
            strRequete = strRequete & "'" & ProtegerApostrophes(cboFiltre.Text) & "', "
        Else
            strRequete = strRequete & "'', "
        End If
        ' Writes VIR_IBAN and VIR_TYPE in two cases: IBAN mode with a retrieved value that differs
        ' from txtIban1's text, or any other mode with a non-empty value. For example, in IBAN
        ' mode, a retrieved value equal to txtIban1.Text falls to the else branch and stores two
        ' empty strings.
        If (radIBAN.Checked AndAlso strIbanBban <> txtIban1.Text) OrElse (Not radIBAN.Checked And strIbanBban <> "") Then
            ' The retrieved value is stored as is in IBAN mode. In BBAN mode it is also stored as
            ' is, unless all three of these hold: the unknown-BBAN panel is disabled, profile
            ' management is on, and the current profile's INTERDIRE_GESTION_CLIENT decodes to
            ' False. When all three hold, the branch below rebuilds the BBAN from the known-BBAN
            ' boxes.
            If radIBAN.Checked Or (radBBAN.Checked And Not (pnlBbanInconnu.Enabled = False AndAlso gblnGestionDesProfilsActivee = True _
                      AndAlso CodeCrypteToBoolean(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT, False) = False)) Then
                strRequete = strRequete & "'" & ProtegerApostrophes(strIbanBban) & "', "
            Else
                Dim objCtrl As Control = Nothing
                Dim txtCtrl As TextboxUtil = Nothing
                Dim intNbCar As Integer = 0
                Dim strBbanCreer As String = ""
                ' Visits txtBban1 to txtBban4 in that order, finding each by name among the
                ' panel's controls. Any box shorter than its MaxLength is padded with spaces, so
                ' each part keeps its position. For example, a box with MaxLength 5 holding "123"
                ' adds "123  ".
                For index As Integer = 1 To 4
                    For Each objCtrl In pnlBbanConnu.Controls
                        If objCtrl.Name = "txtBban" & index Then
                            txtCtrl = objCtrl

                            If txtCtrl.Text.Length < txtCtrl.Properties.MaxLength Then
                                strBbanCreer = strBbanCreer & txtCtrl.Text & Space(txtCtrl.Properties.MaxLength - txtCtrl.Text.Length)
                            Else
                                strBbanCreer = strBbanCreer & txtCtrl.Text
                            End If
                        End If
                    Next
                Next
                ' Only the outer spaces are trimmed; the padding between parts stays.
                strBbanCreer = strBbanCreer.TrimEnd()
                strBbanCreer = strBbanCreer.TrimStart()
                strRequete = strRequete & "'" & ProtegerApostrophes(strBbanCreer) & "', "
            End If
            ' VIR_TYPE is '1' for IBAN and '2' for any other mode.
            If radIBAN.Checked Then
                strRequete = strRequete & "'1', "
            Else
                strRequete = strRequete & "'2', "
            End If
        Else
            strRequete = strRequete & "'', "
            strRequete = strRequete & "'', "
        End If
        ' The amount and the decimal count are inserted without quotes, as numeric literals taken
        ' from getMontant and strNbDecimales.
        strRequete = strRequete & "" & txtMontant.getMontant & ", "
        strRequete = strRequete & "'" & TransformeCStr(cboDevise.SelectedValue, False, True) & "', "
        strRequete = strRequete & "" & strNbDecimales & ", "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtReference.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtMotif1.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtMotif2.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtMotif3.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtMotif4.Text) & "', "
        ' The execution date is NULL unless its box is ticked. FormaterDate's output is inserted
        ' without added quotes, so it forms the whole literal.
        If chkDateExecution.Checked Then
            strRequete = strRequete & "" & FormaterDate(dtpDateExecution.DateTime, False) & ", "
        Else
            strRequete = strRequete & "NULL, "
        End If
        strRequete = strRequete & "'" & TransformeCStr(cboPaysBDF.SelectedValue, False, True) & "', "
        strRequete = strRequete & "'" & TransformeCStr(cboEco.SelectedValue, False, True) & "', "
        strRequete = strRequete & "'" & TransformeCStr(cboFrais.SelectedValue, False, True) & "', "
        strRequete = strRequete & "'" & TransformeCStr(cboModeReg.SelectedValue, False, True) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtRC1.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtRC2.Text) & "', "
        strRequete = strRequete & "'" & ProtegerApostrophes(txtRC3.Text) & "', "
        ' The contract reference, purchase date and exchange rate are filled only when
        ' radAchatDevise2 is selected; otherwise they get an empty string and two NULLs. The date
        ' is parsed from the picker's text with CDate, which throws if that text is not a date.
        If radAchatDevise2.Checked Then
            strRequete = strRequete & "'" & ProtegerApostrophes(txtRefContrat.Text) & "', "
            strRequete = strRequete & "" & FormaterDate(CDate(dtpDateAchat.Text), False) & ", "
            strRequete = strRequete & "" & txtCoursChange.getNombre & ", "
        Else
            strRequete = strRequete & "'', NULL, NULL, "
        End If
        ' The intermediary bank's six columns are filled only when its box is ticked; otherwise
        ' they get six empty strings.
        If chkBanqueInterm.Checked Then
            strRequete = strRequete & "'" & ProtegerApostrophes(cbosBanqueInterm.Text) & "', "
            strRequete = strRequete & "'" & TransformeCStr(cboPaysBanqueInterm.SelectedValue, False, True) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse1BanqueInterm.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse2BanqueInterm.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtAdresse3BanqueInterm.Text) & "', "
            strRequete = strRequete & "'" & ProtegerApostrophes(txtCodeBICBanqueInterm.Text) & "', "
        Else
            strRequete = strRequete & "'', '', '', '', '', '', "
        End If

        ' Fixed values for VIR_FRAIS_INTITULE through VIR_DATE_QUALIF: empty strings, with NULL
        ' for VIR_FRAIS_NBDECIMALE.
        strRequete = strRequete & "'', '', '', NULL, '', '', '', "
        ' VIR_MODULE is 2 for the MT101 module and 0 for the VIRINT module.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            strRequete = strRequete & "2, "
        Else
            If gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
                strRequete = strRequete & "0, "
            End If
        End If
        ' The qualifier is 'D' only when gintQualifiantMontantOrdre is 1 and the debit-account
        ' currency box is ticked; in every other case it is 'T'.
        If gintQualifiantMontantOrdre = 1 Then
            'Il doit etre recupéré du Compte
            If chkDeviseCompteDebiter.Checked Then
                strRequete = strRequete & "'D'"
            Else
                strRequete = strRequete & "'T'"
            End If
        Else
            strRequete = strRequete & "'T'"
        End If
        strRequete = strRequete & ");"
        'execution de la requete
        If BaseDeDonnees.ExecuterRequete(strRequete, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, True, -1, Nothing) = 0 Then Return False

        ' The new number is found by matching beneficiary, company, debit account and amount, plus
        ' the execution date when ticked, while excluding the current intIdVir. Rows come newest
        ' first, so if rows 40 and 41 both match, 41 is taken.
        strRequete1 = "SELECT VIR_NUM, VIR_EXECUTION from VIREMENT Where ID_BENEF = " & intIdBenef.ToString & " AND VIR_NUM <> " & intIdVir.ToString & " AND SOC_CODE = " & gintSocieteSelectionne.ToString & " AND "
        If intIdCompte <> -1 Then
            strRequete1 = strRequete1 & "DOB_CODE = " & intIdCompte.ToString & " AND "
        Else
            strRequete1 = strRequete1 & "DOB_CODE = '0' AND "
        End If
        ' Without a ticked date, VIR_EXECUTION is not filtered, so rows with any execution date
        ' can match.
        If chkDateExecution.Checked Then
            strRequete1 = strRequete1 & " VIR_EXECUTION = " & FormaterDate(dtpDateExecution.DateTime, False) & " AND "
        End If

        strRequete1 = strRequete1 & "VIR_MONTANT = " & txtMontant.getMontant & " ORDER BY VIR_NUM DESC; "
        ' objTableTemp is a form-level field, cleared and then replaced by this query's result.
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(strRequete1, AccesModules.ListeModule.ModuleVIRINT.BDD, True, Nothing, -1, Nothing, Nothing)
        ' A missing or empty result returns False even though the INSERT has already run.
        If objTableTemp Is Nothing Then Return (False)
        If objTableTemp.Rows.Count = 0 Then Return (False)
        ' The first row's VIR_NUM becomes intIdVir, which the next call excludes from its own
        ' read-back.
        intIdVir = objTableTemp.Rows(0)("VIR_NUM")
        Return True
    End Function

End Class
