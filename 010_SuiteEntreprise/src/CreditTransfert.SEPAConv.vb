' Converts imported beneficiary, bank, account (domiciliation) and reference rows for the SEPA
' credit-transfer module into rows of the BENEFICIAIRE, BANQUE, DOMICILIATION_BENEFICIAIRE and
' REPERE_BENEFICIAIRE tables. Each converter first searches for an existing row and returns its
' ID, otherwise inserts one and reads the ID back. The IDs chain together: a beneficiary ID and a
' bank ID are needed to create a domiciliation, and the beneficiary ID plus the domiciliation's
' DOB_CODE are needed to attach references. Outcomes are tallied in counters, the lstMessages list
' and the strBeneficiaire, strBanque, strCompte and strRepere texts, which are declared outside
' these functions. SQL text is built by concatenating values formatted by the SEPARecupererDonnees
' helpers.
Option Strict Off
Option Explicit On

Imports TurboDLL

Partial Module CreditTransfert
#Region "Variables"

#End Region


    ''' <summary>
    ''' Returns the ID_BENEF of the beneficiary row, reusing an existing one when found. It returns
    ''' -1 when a lookup returns Nothing or an exception occurs, and 0 when the insert or the ID
    ''' read-back fails. Callers must treat any value of 0 or below as no beneficiary.
    ''' </summary>
    Private Function SEPAConvBeneficiaire(ByVal LigneBenef As DataRow) As Integer
        Dim objTableTemp As DataTable
        Dim strTemp As String

        Try
            '====================================================================================
            '
            ' VERIFICATION SUR LA PRESENCE DU BENEFICIAIRE LORS DE LA CREATION
            '
            '====================================================================================

            objTableTemp = New DataTable

            ' Existence is tested on code and company name together. The helper results are
            ' concatenated with no quotes added here.
            strTemp = "SELECT ID_BENEF " & _
                      " FROM BENEFICIAIRE " & _
                      " WHERE BENEF_CODE = " & SEPARecupererDonneesLigne(LigneBenef, "BENEF_CODE").ToString & _
                      " AND BENEF_RS = " & SEPARecupererDonneesLigne(LigneBenef, "BENEF_RS").ToString & " ; "

            objTableTemp = Nothing
            ' A Nothing result is handled as a failed query, not as "not found". Alert 8108 is
            ' shown with the SQL text and -1 is returned, which callers can tell apart from the 0
            ' used for insert failures.
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableTemp Is Nothing Then
                Alerte1.AlerteAfficherMessage(8108, strTemp, "", "")
                Return -1
            Else
                ' An existing match short-circuits creation, and only the first row's ID is used
                ' if several match.
                If objTableTemp.Rows.Count <> 0 Then
                    lstMessages.Add("Le bénéficiaire existe déjà")
                    intBeneficiairesDejaPresent = intBeneficiairesDejaPresent + 1
                    Return CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer)
                End If
            End If

            '====================================================================================
            '
            ' CREATION DU BENEFICIAIRE
            strTemp = "INSERT INTO BENEFICIAIRE" & _
                      " ( " & _
                        " BENEF_CODE, " & _
                        " BENEF_RS, " & _
                        " BENEF_AD1, " & _
                        " BENEF_AD2, " & _
                        " BENEF_CODEPAYS, " & _
                        " BENEF_MAIL, " & _
                        " BENEF_REF " & _
                      " )" & _
                      " VALUES" & _
                      " ( " & _
                        SEPARecupererDonneesLigne(LigneBenef, "BENEF_CODE").ToString & ", " & _
                        SEPARecupererDonneesLigne(LigneBenef, "BENEF_RS").ToString & ", " & _
                        SEPARecupererDonneesConcat(LigneBenef, "BENEF_AD1", "BENEF_AD2", "", "").ToString & ", " & _
                        SEPARecupererDonneesConcat(LigneBenef, "BENEF_AD3", "BENEF_AD4", "", "").ToString & ", " & _
                        SEPARecupererDonneesLigne(LigneBenef, "BENEF_CODEPAYS").ToString & ", " & _
                        SEPARecupererDonneesLigne(LigneBenef, "BENEF_MAIL").ToString & ", " & _
                        SEPARecupererDonneesLigne(LigneBenef, "BENEF_REF").ToString & _
                     " ) ; "

            ' Any return value other than 1 from ExecuterRequete counts as a failed insert,
            ' including 0 rows affected.
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, True, -1, Nothing) <> 1 Then
                lstMessages.Add("ERREUR lors de la création du bénéf.")
                intBeneficiairesErrone = intBeneficiairesErrone + 1
                ' Each error is appended to strBeneficiaire as a new paragraph, two line feeds
                ' after the previous one, with the beneficiary code stuck directly onto the
                ' message.
                strBeneficiaire = strBeneficiaire & vbLf & vbLf & "ERREUR lors de la création du bénéf." _
                & LigneBenef("BENEF_CODE").ToString
                Return 0
            Else
                intBeneficiairesOK = intBeneficiairesOK + 1

                '====================================================================================
                '
                ' VERIFICATION SUR LA PRESENCE DU BENEFICIAIRE APRES CREATION
                strTemp = "SELECT ID_BENEF " & _
                        " FROM BENEFICIAIRE " & _
                        " WHERE BENEF_CODE = " & SEPARecupererDonneesLigne(LigneBenef, "BENEF_CODE").ToString & ";"

                ' The new row is found by BENEF_CODE alone, unlike the pre-insert check that also
                ' uses BENEF_RS. If several beneficiaries share the code, the first row returned
                ' supplies the ID.
                objTableTemp = Nothing
                objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing Then
                    Alerte1.AlerteAfficherMessage(8108, strTemp, "", "")
                    Return -1
                Else
                    If objTableTemp.Rows.Count = 0 Then
                        lstMessages.Add("ERREUR lors de la récupération de l'ID bénéf.")
                        strBeneficiaire = strBeneficiaire & vbLf & vbLf & "ERREUR lors de la récupération de l'ID bénéf." _
                        & LigneBenef("BENEF_CODE").ToString
                        intBeneficiairesErrone = intBeneficiairesErrone + 1
                        Return 0
                    End If
                    Return CType(objTableTemp.Rows(0).Item("ID_BENEF"), Integer)
                End If

            End If

        Catch ex As Exception
            ' Any exception, including one raised while building the SQL text, is logged and
            ' counted as an erroneous beneficiary, and the function returns -1.
            lstMessages.Add("ERREUR lors de la conversion du bénéf. " & ex.Message)
            strBeneficiaire = strBeneficiaire & vbLf & vbLf & " ERREUR lors de la conversion du bénéf. " _
            & LigneBenef("BENEF_CODE").ToString
            intBeneficiairesErrone = intBeneficiairesErrone + 1
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Chooses how the bank row is prepared before the shared overload below creates or finds it.
    ''' Only "Domestique" and "Europeen" are handled. Any other value reaches End Function, which
    ''' returns the Integer default 0, and SEPAConvDomiciliation treats that as failure.
    ''' </summary>
    Private Function SEPAConvBanque(ByVal LigneBanque As DataRow, strBeneficiaireAConvertirEnEurovirement As String) As Integer
        Dim strNomBanque As String = Nothing
        Dim dtv As DataRowView



        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
            '===================================================================================================
            '
            ' Traitement en interne car impossible autrement
            '===================================================================================================

            Dim strNom As String = TurboDLL.General.CutString(LigneBanque("InstitutionName").ToString, 70)
            ' The BIC is encrypted before the in-memory SWIFT table is searched, so the match is
            ' made on the encrypted IbanBicCode value.
            Dim strCBBIC As String = TurboDLL.General.Crypter(LigneBanque("IbanBicCode").ToString)
            dtv = TurboDLL.BaseDeDonnees.RecupererDonneesDataRowMemoire(New String() {strCBBIC}, New String() {"IbanBicCode"}, TurboDLL.BaseDeDonnees.ListeBDDMemoire.SWIFT_BICPlusIBAN_Banque)

            ' If no bank is found in memory, -1 is returned before any database access, and no
            ' counter or message is updated.
            If (IsNothing(dtv)) Then
                Return -1
            End If

            ' The imported row is replaced by the in-memory row, so the overload below decrypts
            ' IbanBicCode and IbanCountryCode in the same form the lookup matched on.
            LigneBanque = dtv.Row

            Return SEPAConvBanque(strNom, LigneBanque)

        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
            ' Only InstitutionName is read here, and the code and BIC stay in the imported row.
            strNomBanque = LigneBanque("InstitutionName").ToString
            '===================================================================================================
            '
            ' On ajoute un troncage à 70 caractères de la rs de la banque pour permettre son enregistrement en base
            '===================================================================================================
            If strNomBanque.Length > 70 Then
                ' Example: an 85-character institution name keeps its first 70 characters, while a
                ' 40-character name passes through unchanged.
                strNomBanque = strNomBanque.Substring(0, 70)
            Else
                strNomBanque = strNomBanque.Substring(0, strNomBanque.Length)
            End If

            ' The values are encrypted in place so that the DeCrypter calls in the overload give
            ' back the original text. This also changes the caller's DataRow object.
            LigneBanque("IbanCountryCode") = TurboDLL.General.Crypter(LigneBanque("IbanCountryCode"))
            LigneBanque("IbanBicCode") = TurboDLL.General.Crypter(LigneBanque("IbanBicCode"))

            Return SEPAConvBanque(strNomBanque, LigneBanque)
        End If
    End Function
    ''' <summary>
    ''' Finds a bank by BIC or creates it, and returns its ID_BANQUE. It returns -1 on a failed
    ''' first lookup or an exception, and 0 on a failed insert or read-back. The row must hold
    ''' IbanBicCode and IbanCountryCode in encrypted form.
    ''' </summary>
    Private Function SEPAConvBanque(strNomBanque As String, LigneBanque As DataRow) As Integer
        Try
            Dim strTemp As String = ""
            Dim strCodeBic As String
            ' A bank is identified by its BIC only, so two imported banks with the same BIC but
            ' different names share one BANQUE row.
            strCodeBic = TurboDLL.General.DeCrypter(LigneBanque("IbanBicCode"))

            '====================================================================================
            '
            ' VERIFICATION SUR LA PRESENCE DE LA BANQUE
            strTemp = "SELECT ID_BANQUE, BQE_NOM " & _
            " FROM BANQUE " & _
            " WHERE BQE_BIC = '" & strCodeBic.Replace("'", "''") & "' ;"
            ' objTableTemp is not declared in this function, so it refers to a variable outside
            ' it, and each assignment here overwrites that shared value.
            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableTemp Is Nothing Then
                ' Unlike the beneficiary converter, a failed lookup here returns -1 without an
                ' alert, message or counter.
                Return -1
            Else
                If objTableTemp.Rows.Count <> 0 Then
                    intBanquesDejaPresent = intBanquesDejaPresent + 1
                    ' An existing bank counts as already present and its stored name is not
                    ' compared or updated.
                    Return CType(objTableTemp.Rows(0).Item("ID_BANQUE"), Integer)
                End If
            End If

            '====================================================================================
            '
            ' CREATION DE LA BANQUE
            strTemp = " INSERT INTO BANQUE" & _
            " ( " & _
            " BQE_CODEPAYS, " & _
            " BQE_NOM, " & _
            " BQE_BIC " & _
            " )" & _
            " VALUES" & _
            " ( '" & _
            TurboDLL.General.DeCrypter(LigneBanque("IbanCountryCode").ToString).Replace("'", "''") & "', '" & _
            strNomBanque.Replace("'", "''") & "', '" & _
            TurboDLL.General.DeCrypter(LigneBanque("IbanBicCode").ToString).Replace("'", "''") & "' ) ; "

            ' Single quotes in the decrypted values and in the name are doubled above, so names
            ' such as "Banque d'Alsace" stay valid string literals.
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, True, -1, Nothing) <> 1 Then
                lstMessages.Add("ERREUR lors de la création de la banque " & strNomBanque)
                intBanquesErrone = intBanquesErrone + 1
                strBanque = strBanque & vbLf & "Erreur lors de la création de la banque " & strNomBanque
                Return 0
            Else
                intBanquesOK = intBanquesOK + 1

                ' The read-back matches name, country and BIC together, so it depends on the same
                ' truncated name that was just inserted.
                strTemp = "SELECT ID_BANQUE " & _
                " FROM BANQUE " & _
                " WHERE BQE_NOM = '" & strNomBanque.Replace("'", "''") & _
                "' AND BQE_CODEPAYS = '" & TurboDLL.General.DeCrypter(LigneBanque("IbanCountryCode").ToString).Replace("'", "''") & _
                "' AND BQE_BIC = '" & TurboDLL.General.DeCrypter(LigneBanque("IbanBicCode").ToString).Replace("'", "''") & "' ; "

                objTableTemp = Nothing
                objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing Then
                    ' Here a Nothing result returns 0, not -1, so the caller sees it as a creation
                    ' failure.
                    Return 0
                Else
                    If objTableTemp.Rows.Count = 0 Then
                        lstMessages.Add("ERREUR lors de la récupération de l'ID de la banque " & strNomBanque)
                        strBanque = strBanque & vbLf & "ERREUR lors de la récupération de l'ID de la banque " & strNomBanque
                        intBanquesErrone = intBanquesErrone + 1
                        Return 0
                    End If
                    Return CType(objTableTemp.Rows(0).Item("ID_BANQUE"), Integer)
                End If
            End If
        Catch ex As Exception
            ' The error text reads InstitutionName from the row, which after the domestic path is
            ' the in-memory row, not the imported one.
            lstMessages.Add("ERREUR lors de la conversion de la banque : " & ex.Message)
            intBanquesErrone = intBanquesErrone + 1
            strBanque = strBanque & vbLf & "ERREUR lors de la conversion de la banque " & LigneBanque("InstitutionName").ToString
            Return -1
        End Try
    End Function
    Private Function SEPAConvDomiciliation(ByVal LigneCompte As DataRow, _
                               ByVal LigneBanque As DataRow, _
                               ByVal intIdBenef As Integer, _
                               ByVal strBeneficiaireAConvertirEnEurovirement As String) As Integer

        ' Fonction de conversion des domiciliations issues des fichers SWIFT
        ' une banque peut avoir plusieurs domiciliations,
        ' une domiciliations est liée à une banque (en fonction des accords commerciaux) et un code BIC (swift)

        ' une domiciliations est propre à un bénéficiaire

        ' related table : DOMICILIATION_BENEFICIAIRE

        Dim strTemp As String
        ' Stays 0 until the bank step returns, and that result decides whether any domiciliation
        ' work happens.
        Dim intIdBanque As Integer = 0

        Try
            '====================================================================================
            '
            ' RECUPERATION DE L'ID BANQUE OU CREATION DE LA BANQUE
            intIdBanque = SEPAConvBanque(LigneBanque, strBeneficiaireAConvertirEnEurovirement)
            ' Both failure codes from the bank step (-1 and 0) are passed up unchanged, so a
            ' domiciliation is never created without a valid bank ID.
            If intIdBanque <= 0 Then
                Return intIdBanque
            End If

            '====================================================================================
            '
            ' VERIFICATION SUR LA PRESENCE DE LA DOMICILIATION
            '            
            strTemp = " SELECT DOB_CODE AS DOB_CODE, " & _
                      " DOB_IBAN AS DOB_IBAN" & _
                      " FROM DOMICILIATION_BENEFICIAIRE " & _
                      " WHERE DOB_IBAN = " & SEPARecupererDonneesLigne(LigneCompte, "DOB_IBAN").ToString & _
                      " AND ID_BENEF = " & intIdBenef & _
                      " AND ID_BANQUE = " & intIdBanque & "; "
            ' A domiciliation is considered present when IBAN, beneficiary and bank all match; the
            ' branch code (DOB_AGENCE) is not part of this test.
            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

            If objTableTemp Is Nothing Then
                Alerte1.AlerteAfficherMessage(8108, strTemp, "", "")
                Return -1
            Else
                If objTableTemp.Rows.Count <> 0 Then
                    intComptesDejaPresent = intComptesDejaPresent + 1
                    ' Item(0) is DOB_CODE, the first selected column, and it is returned as the
                    ' domiciliation ID.
                    Return CType(objTableTemp.Rows(0).Item(0), Integer)
                End If
            End If

            '====================================================================================
            '
            ' CREATION DE LA DOMICILIATION
            strTemp = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( ID_BENEF," & _
                    " ID_BANQUE, DOB_IBAN, DOB_AGENCE ) VALUES" & _
                    " ( " & intIdBenef & _
                    ", " & intIdBanque & _
                        ", " & SEPARecupererDonneesLigne(LigneCompte, "DOB_IBAN").ToString & _
                        ", " & SEPARecupererDonneesLigne(LigneCompte, "DOB_AGENCE").ToString & ");"
            ' Any result other than exactly one affected row is reported, counted and returns 0.
            If TurboDLL.BaseDeDonnees.ExecuterRequete(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, True, -1, Nothing) <> 1 Then
                lstMessages.Add("ERREUR lors de la création de la domiciliation " & LigneCompte("DOB_IBAN").ToString)
                strCompte = strCompte & vbLf & "Erreur lors de la création de la domiciliation " & LigneCompte("DOB_IBAN").ToString
                intComptesErrone = intComptesErrone + 1
                Return 0
            End If
            ' Counted as OK once the insert succeeds, before the ID has been read back.
            intComptesOK = intComptesOK + 1

            '====================================================================================
            '
            ' RECUPERATION DE L'ID DE LA DOMICILIATION CREEE
            strTemp = "SELECT DOB_CODE " & _
                          " FROM DOMICILIATION_BENEFICIAIRE " & _
                          " WHERE ID_BENEF = " & intIdBenef & _
                          " AND ID_BANQUE = " & intIdBanque & _
                          " AND DOB_AGENCE = " & SEPARecupererDonneesLigne(LigneCompte, "DOB_AGENCE").ToString & _
                          " AND DOB_IBAN = " & SEPARecupererDonneesLigne(LigneCompte, "DOB_IBAN").ToString & " ;"
            ' The read-back adds DOB_AGENCE to the criteria used by the existence check, so it
            ' finds only the row with the branch code just inserted.
            objTableTemp = Nothing
            objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
            If objTableTemp Is Nothing Then
                ' A Nothing result returns -1 without alert or counter, unlike the check made
                ' before the insert.
                Return -1
            Else
                If objTableTemp.Rows.Count = 0 Then
                    lstMessages.Add("ERREUR lors de la récupération de l'ID de la domiciliation" & LigneCompte("DOB_IBAN").ToString)
                    strCompte = strCompte & vbLf & "Erreur lors de la création de la domiciliation " & LigneCompte("DOB_IBAN").ToString
                    intComptesErrone = intComptesErrone + 1
                    Return 0
                End If
                ' DOB_CODE is the value SEPAConvReperes expects as intIdCompte.
                Return CType(objTableTemp.Rows(0).Item("DOB_CODE"), Integer)
            End If
        Catch ex As Exception
            ' Exceptions raised anywhere here, including in the bank step, are counted as account
            ' errors.
            lstMessages.Add("ERREUR lors de l'ajout de la domiciliation : " & ex.Message)
            strCompte = strCompte & vbLf & "Erreur lors de la création de la domiciliation " & LigneCompte("DOB_IBAN").ToString
            intComptesErrone = intComptesErrone + 1
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Inserts every reference row of the table that is not yet linked to this beneficiary and
    ''' domiciliation. It returns 1 after the loop, including for an empty table, or -1 on a failed
    ''' lookup or an exception. Rows already inserted before an early return stay in the database.
    ''' </summary>
    Private Function SEPAConvReperes(ByVal objTableReperes As DataTable, _
                                     ByVal intIdBenef As Integer, _
                                     ByVal intIdCompte As Integer, _
                                     ByVal strBeneficiaireAConvertirEnEurovirement As String) As Integer

        Dim intCpt As Integer
        Dim strTemp As String = ""
        Dim strReference As String

        Try
            intCpt = 0
            strTemp = ""
            ' Each row is handled on its own. A failed insert is only counted, and the loop goes
            ' on to the next row.
            For intCpt = 0 To objTableReperes.Rows.Count - 1
                strReference = SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE")

                '====================================================================================
                '
                ' VERIFICATION SUR LA PRESENCE DU REPERE
                strTemp = "SELECT BENEF_REPERE " & _
                          "FROM REPERE_BENEFICIAIRE " & _
                          " WHERE ID_BENEF = " & intIdBenef & _
                          " AND DOB_CODE = " & intIdCompte & _
                          " AND BENEF_REPERE = " & SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE").ToString & ";"
                ' The existence check matches beneficiary, domiciliation and reference value, so
                ' the same reference under another domiciliation is inserted again.
                objTableTemp = Nothing
                objTableTemp = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
                If objTableTemp Is Nothing Then
                    Return -1
                Else
                    ' Existing references are only counted; their amount and other columns are not
                    ' updated.
                    If objTableTemp.Rows.Count <> 0 Then
                        ' ici le repère existe déjà
                        intReperesDejaPresent = intReperesDejaPresent + 1
                    Else
                        '====================================================================================
                        '
                        ' AJOUT DE L'EXECUTION
                        strTemp = "INSERT INTO REPERE_BENEFICIAIRE " & _
                                  "( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI, BENEF_REF_ID "
                        ' The two extra columns are named only when the table has BENEF_ECO and
                        ' the mode is "Europeen". The value list in the Europeen branch applies
                        ' the same column test, so names and values stay the same in number.
                        If Not objTableReperes.Columns.Contains("BENEF_ECO") OrElse strBeneficiaireAConvertirEnEurovirement <> "Europeen" Then
                        Else
                            strTemp = strTemp + ", BENEF_ECO, BENEF_CODEPAYS_BDF "
                        End If

                        ' Domestic rows fill BENEF_RI from BENEF_LIBELLE and BENEF_REF_ID from
                        ' BENEF_REF. The currency is always the literal 'EUR'.
                        If strBeneficiaireAConvertirEnEurovirement = "Domestique" Then
                            strTemp = strTemp & _
                                ") VALUES ( " & _
                                intIdBenef & ", " & _
                                intIdCompte & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE").ToString & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_MONTANT").ToString & ", " & _
                                "'EUR', " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_LIBELLE").ToString & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REF").ToString & _
                                " "
                            strTemp = strTemp & ");"
                        ElseIf strBeneficiaireAConvertirEnEurovirement = "Europeen" Then
                            ' European rows build BENEF_RI from the four motif columns through
                            ' SEPARecupererDonneesConcat, and take BENEF_REF_ID from
                            ' BENEF_REF_OPE.
                            strTemp = strTemp & _
                                ") VALUES ( " & _
                                 intIdBenef & ", " & _
                                intIdCompte & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE").ToString & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_MONTANT").ToString & ", " & _
                                "'EUR', " & _
                                SEPARecupererDonneesConcat(objTableReperes, intCpt, "BENEF_MOTIF1", "BENEF_MOTIF2", "BENEF_MOTIF3", "BENEF_MOTIF4").ToString & ", " & _
                                SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REF_OPE").ToString & _
                                " "
                            ' BENEF_CODEPAYS_BDF is read only when BENEF_ECO exists. The table is
                            ' expected to carry both columns together.
                            If Not objTableReperes.Columns.Contains("BENEF_ECO") Then
                            Else
                                strTemp = strTemp + ", " + _
                                    SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_ECO").ToString & ", " & _
                                    SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_CODEPAYS_BDF").ToString & _
                                    " "
                            End If

                            strTemp = strTemp & ");"
                        End If

                        ' An insert is successful only when ExecuterRequete returns 1; anything
                        ' else is counted as an erroneous reference.
                        If TurboDLL.BaseDeDonnees.ExecuterRequete(strTemp, TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.BDD, False, Nothing, True, -1, Nothing) <> 1 Then

                            lstMessages.Add("ERREUR lors de l'ajout du repère " & SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE").ToString)
                            strRepere = strRepere & vbLf & "ERREUR lors de l'ajout du repère " & SEPARecupererDonneesLigne(objTableReperes, intCpt, "BENEF_REPERE").ToString
                            intReperesErrone = intReperesErrone + 1
                        Else
                            intReperesOK = intReperesOK + 1
                        End If


                    End If
                End If
            Next

        Catch ex As Exception
            ' The catch ends the whole batch: the remaining rows are not processed and one error
            ' is counted for all of them.
            lstMessages.Add("ERREUR lors de la conversion des repères: " & ex.Message)
            strRepere = strRepere & vbLf & "ERREUR lors de l'ajout du repère "
            intReperesErrone = intReperesErrone + 1
            Return -1
        End Try

        Return 1
    End Function

    ' Convertit les données 1 ligne en string qui seront utilisés pour écrire les commandes SQL de conversion
    '
    Private Function SEPARecupererDonneesLigne(ByVal objTableTemp As DataTable, _
                                              ByVal intLigne As Integer, _
                                              ByVal strItem As String) As Object
        ' "NULL" is the fallback literal returned when the value is empty or when any step below
        ' throws before an assignment.
        Dim strRetour As String = "NULL"

        Try
            ' The branch is chosen by comparing the column type's full .NET name as a string.
            If objTableTemp.Columns(strItem).DataType.FullName = "System.Boolean" Then
                ' With Option Strict Off, the Boolean is converted implicitly to "True" or
                ' "False". A DBNull here cannot be converted, so it throws and ends in the catch,
                ' which returns "NULL".
                strRetour = objTableTemp.Rows(intLigne).Item(strItem)
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.String" Then
                ' Empty strings are treated like DBNull and written as SQL NULL.
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value OrElse objTableTemp.Rows(intLigne).Item(strItem).ToString = "" Then
                    strRetour = "NULL"
                Else
                    ' Apostrophes become spaces rather than being escaped, and the text is
                    ' uppercased, so "l'Orient" becomes 'L ORIENT'.
                    strRetour = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.DateTime" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    ' The value goes through its text form and CDate before FormaterDate produces
                    ' the date text used in the SQL.
                    strRetour = TurboDLL.General.FormaterDate(CDate(objTableTemp.Rows(intLigne).Item(strItem).ToString), False)
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.Integer" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Int32" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Int64" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Decimal" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Short" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Int16" Or _
                objTableTemp.Columns(strItem).DataType.FullName = "System.Single" Then
                ' The numeric branches return directly, so their results skip the final Trim.
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    Return "NULL"
                Else
                    ' The culture's decimal separator held in General.gstrSymboleSepDecimales is
                    ' swapped for a dot: with ",", 12,5 becomes 12.5, and the result is left
                    ' unquoted.
                    Return Replace(CStr(objTableTemp.Rows(intLigne).Item(strItem)), General.gstrSymboleSepDecimales, ".")
                End If
            ElseIf objTableTemp.Columns(strItem).DataType.FullName = "System.Double" Then
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    Return "NULL"
                Else
                    ' Double values get the same separator swap as the other numeric types above.
                    Return Replace(CStr(objTableTemp.Rows(intLigne).Item(strItem)), General.gstrSymboleSepDecimales, ".")
                End If
            Else
                ' Any other column type is quoted and uppercased like a string, but an empty value
                ' becomes '' rather than NULL.
                If objTableTemp.Rows(intLigne).Item(strItem) Is DBNull.Value Then
                    strRetour = "NULL"
                Else
                    strRetour = "'" & objTableTemp.Rows(intLigne).Item(strItem).ToString.Replace("'", " ").ToUpper & "'"
                End If
            End If
        Catch ex As Exception
            ' For example, a column missing from the table makes Columns(strItem) Nothing, so the
            ' type test throws. The error is logged and "NULL" is returned, so the SQL is still
            ' built.
            lstMessages.Add("Erreur lors de la récupération des données dans la base (champ: " & strItem & ") : " & ex.Message)
            Exit Try
        End Try
        ' Trimming removes only outer spaces, so text inside the quotes keeps its padding.
        Return strRetour.Trim
    End Function
End Module
