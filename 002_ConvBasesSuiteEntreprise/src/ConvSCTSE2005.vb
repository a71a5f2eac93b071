' Copies nine tables from the database reached through the "SE_SCT1" connection into the one
' reached through "SE_SCT2". ConvertirSCTSE2005 drives the process: for each table it updates the
' conversion form's progress label and record counters, then calls one Ajouter function. Each
' Ajouter function reads every source row into the shared field objTableRecupDonnees, builds one
' INSERT statement per row, and hands the whole batch to General.ExecuterTransaction. The driver
' runs the tables in a fixed order and stops at the first failure, reporting the module result on
' the form. Source values are embedded as SQL text returned by General.RecupererDonneesLigne, with
' empty optional text turned into NULL.
Option Strict Off
Option Explicit On

Module ConvSCTSE2005

    ''' <summary>
    ''' Holds the source rows of whichever table is being converted. Every Ajouter function
    ''' overwrites it and then reads it again for the loop bound and the final count check, so two
    ''' conversions must never run at the same time.
    ''' </summary>
    Dim objTableRecupDonnees As DataTable = New DataTable
    Dim objTableMajDonnees As DataTable = New DataTable

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterBeneficiaire() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads every column of every source row, so the INSERT below can pick any column by name.
        strSql = "SELECT * FROM BENEFICIAIRE;"
        ' Drops the previous table's rows before the new read, so the field never still holds
        ' another table's data if this function is changed.
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        ' A Nothing result means the source read failed. The function returns False, and the
        ' driver then marks the module as failed and stops.
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty source table counts as a success: no statement is built and no transaction
            ' is opened.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ' One statement slot per source row, so index i in strMaj matches row i in
            ' objTableRecupDonnees.
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de BENEFICIAIRE
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' RecupererDonneesLigne returns each value ready to embed in SQL, since nothing
                ' here adds quotes. The tests below show that empty text comes back as the
                ' two-character literal ''. ID_BENEF, BENEF_CODE and BENEF_RS are inserted as
                ' returned, with no NULL substitution.
                strMaj(i) = "INSERT INTO BENEFICIAIRE ( ID_BENEF, BENEF_CODE, BENEF_RS, BENEF_AD1, BENEF_AD2, BENEF_MAIL, BENEF_REF, BENEF_CODEPAYS ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_RS") & ", "
                ' Empty optional text is written as NULL rather than an empty string. For example,
                ' a row whose BENEF_AD1 is empty gets "NULL, " in that position, while a filled
                ' one gets its quoted value followed by ", ". The helper is called twice per
                ' column, once to test and once to append.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_AD1") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_AD1") & ", "
                End If
                ' Same NULL rule for the second address line. Each branch appends its own ", " so
                ' the column order stays aligned with the column list above.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_AD2") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_AD2") & ", "
                End If

                ' Same NULL rule for the mail column.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_MAIL") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_MAIL") & ", "
                End If

                ' Same NULL rule for the reference column, which is the last optional column
                ' before the country code.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_REF") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_REF") & ", "
                End If

                ' The country code is the final column, so it is followed by the closing
                ' parenthesis instead of a comma. It is inserted as returned, even when empty.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_CODEPAYS") & " " & ");"

            Next i

            'chargement des champs dans la table BENEFICIAIRE
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_BENEF2) <> objTableRecupDonnees.Rows.Count Then
                ' The batch counts as successful only if ExecuterTransaction reports exactly as
                ' many rows as were read. For example, 120 source rows and a returned 119 make
                ' this function return False. The text box passed to it is the target counter that
                ' the driver reset to 0 beforehand.
                Return False
            End If
        End If

        ' Reached both after a matching transaction count and when the source table was empty.
        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterSocieteBeneficiaire() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the links between company codes and beneficiary IDs.
        strSql = "SELECT * FROM SOCIETE_BENEFICIAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty link table is a success and opens no transaction.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de SOCIETE_BENEFICIAIRE
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Both columns are copied as returned, with no NULL substitution, so an empty
                ' value is inserted as ''.
                strMaj(i) = "INSERT INTO SOCIETE_BENEFICIAIRE ( SOC_CODE, ID_BENEF ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & " " & ");"

            Next i

            'chargement des champs dans la table SOCIETE_BENEFICIAIRE
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_SOC_BENEF2) <> objTableRecupDonnees.Rows.Count Then
                ' A count mismatch between rows read and rows reported by the transaction fails
                ' this step.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterDomiciliationBeneficiaire() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the bank domiciliations attached to beneficiaries.
        strSql = "SELECT * FROM DOMICILIATION_BENEFICIAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty source table returns True and skips the transaction.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de DOMICILIATION_BENEFICIAIRE
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' All five columns, including DOB_IBAN, are copied as returned; none is replaced
                ' by NULL when empty.
                strMaj(i) = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( DOB_CODE, DOB_AGENCE, ID_BENEF, ID_BANQUE, DOB_IBAN ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOB_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOB_AGENCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BANQUE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOB_IBAN") & " " & ");"

            Next i

            'chargement des champs dans la table DOMICILIATION_BENEFICIAIRE
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_DOM_BENEF2) <> objTableRecupDonnees.Rows.Count Then
                ' Fails unless the transaction reports one processed row per source row.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterRemiseCT() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the transfer batches.
        strSql = "SELECT * FROM REMISE_CT;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty source table counts as converted.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de REMISE_CT
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' All fourteen columns are copied as returned. The ULTDEB_ columns keep '' when
                ' empty, unlike the optional columns of the other tables, which become NULL.
                strMaj(i) = "INSERT INTO REMISE_CT ( RECT_NUM, DOS_CODE, RECT_CREATION, RECT_DATE, RECT_AGENCE, RECT_BANQUE, RECT_IBAN, RECT_REF_ID, ULTDEB_RS, ULTDEB_AD1, ULTDEB_AD2, ULTDEB_CODEPAYS, ULTDEB_IDENT, SOC_CODE ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_NUM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOS_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_CREATION") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_DATE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_AGENCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_BANQUE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_IBAN") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_REF_ID") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_RS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_AD1") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_AD2") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_IDENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & " " & ");"

            Next i

            'chargement des champs dans la table REMISE_CT
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_REMISE_VIREMENT2) <> objTableRecupDonnees.Rows.Count Then
                ' A count mismatch makes the driver stop before the transfers themselves are
                ' converted.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterCreditTransfert() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the individual transfers, which carry the most columns and the most NULL
        ' substitutions in this module.
        strSql = "SELECT * FROM CREDIT_TRANSFERT;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty transfer table is a success.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de CREDIT_TRANSFERT
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' The first seven values are inserted as returned. The statement stays open with a
                ' trailing ", " so that the tests below can append the remaining columns in list
                ' order.
                strMaj(i) = "INSERT INTO CREDIT_TRANSFERT ( CT_NUM, SOC_CODE, RECT_NUM, DOB_CODE, BENEF_CODE, ID_BENEF, CT_RS, CT_AD1, CT_AD2, CT_IBAN, CT_AGENCE, ID_BANQUE, CT_BQE_NOM, CT_BQE_CODEPAYS, CT_BQE_BIC, CT_BENEF_MAIL, CT_BENEF_REF, CT_MONTANT, CT_DEVISE, CT_EXECUTION, CT_REPERE, CT_RI, CT_REF_ID, CT_MAIL_ENVOYE, CT_ECO, CT_CODEPAYS_BDF, CT_BENEF_CODEPAYS, ULTCDT_RS ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_NUM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "RECT_NUM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOB_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_RS") & ", "

                ' Empty address lines become NULL, with the same rule as for beneficiaries.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_AD1") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_AD1") & ", "
                End If
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_AD2") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_AD2") & ", "
                End If

                ' IBAN, agency and bank ID are always inserted as returned, even when empty.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_IBAN") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_AGENCE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BANQUE") & ", "

                ' An empty bank name becomes NULL.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BQE_NOM") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BQE_NOM") & ", "
                End If

                ' The bank's country code and BIC are copied as returned, with no NULL test.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BQE_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BQE_BIC") & ", "

                ' Empty beneficiary mail and reference become NULL, one column each.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BENEF_MAIL") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BENEF_MAIL") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BENEF_REF") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BENEF_REF") & ", "
                End If

                ' Amount, currency and execution values are embedded as returned. Their SQL format
                ' depends entirely on RecupererDonneesLigne.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_MONTANT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_DEVISE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_EXECUTION") & ", "

                ' Empty CT_REPERE and CT_RI become NULL.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_REPERE") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_REPERE") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_RI") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_RI") & ", "
                End If

                ' CT_REF_ID and CT_MAIL_ENVOYE are copied as returned.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_REF_ID") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_MAIL_ENVOYE") & ", "

                ' Empty CT_ECO and CT_CODEPAYS_BDF become NULL.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_ECO") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_ECO") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_CODEPAYS_BDF") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_CODEPAYS_BDF") & ", "
                End If

                ' The last two columns close the statement. Counting every appended value gives 28
                ' values, matching the 28 names in the column list.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "CT_BENEF_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_RS") & " " & ");"

            Next i

            'chargement des champs dans la table CREDIT_TRANSFERT
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_VIREMENT2) <> objTableRecupDonnees.Rows.Count Then
                ' Fails unless the transaction reports one row per transfer read.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterRepereBeneficiaire()

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the beneficiary markers.
        strSql = "SELECT * FROM REPERE_BENEFICIAIRE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty marker table returns True without a transaction.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de REPERE_BENEFICIAIRE
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' The first five values are copied as returned, including amount and currency.
                strMaj(i) = "INSERT INTO REPERE_BENEFICIAIRE ( ID_BENEF, DOB_CODE, BENEF_REPERE, BENEF_MONTANT, BENEF_DEVISE, BENEF_RI, BENEF_REF_ID, BENEF_ECO, BENEF_CODEPAYS_BDF, ULTDEB_RS ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "DOB_CODE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_REPERE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_MONTANT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_DEVISE") & ", "

                ' Empty BENEF_RI, BENEF_REF_ID, BENEF_ECO and BENEF_CODEPAYS_BDF each become NULL,
                ' one test per column.
                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_RI") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_RI") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_REF_ID") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_REF_ID") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_ECO") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_ECO") & ", "
                End If

                If General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_CODEPAYS_BDF") = "''" Then
                    strMaj(i) = strMaj(i) & "NULL, "
                Else
                    strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BENEF_CODEPAYS_BDF") & ", "
                End If

                ' ULTDEB_RS is the final value and is inserted as returned, even when empty.
                strMaj(i) = strMaj(i) & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_RS") & " " & ");"
            Next i

            'chargement des champs dans la table REPERE_BENEFICIAIRE
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_REPERE_BENEF2) <> objTableRecupDonnees.Rows.Count Then
                ' A count mismatch returns False.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterBanque() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the bank reference table.
        strSql = "SELECT * FROM BANQUE;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty bank table counts as converted.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de BANQUE
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' All four columns are copied as returned, with no NULL substitution.
                strMaj(i) = "INSERT INTO BANQUE ( ID_BANQUE, BQE_CODEPAYS, BQE_NOM, BQE_BIC ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BANQUE") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BQE_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BQE_NOM") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "BQE_BIC") & " " & ");"

            Next i

            'chargement des champs dans la table BANQUE
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_BANQUE2) <> objTableRecupDonnees.Rows.Count Then
                ' Fails unless every bank row is reported as processed.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterUltimateCreditor() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the ultimate creditor entries.
        strSql = "SELECT * FROM ULTIMATE_CREDITOR;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty table returns True.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de ULTIMATE_CREDITOR
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' All six columns are copied as returned.
                strMaj(i) = "INSERT INTO ULTIMATE_CREDITOR ( ULTCDT_RS, ULTCDT_AD1, ULTCDT_AD2, ULTCDT_CODEPAYS, ULTCDT_IDENT, ID_BENEF ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_RS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_AD1") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_AD2") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTCDT_IDENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ID_BENEF") & " " & ");"

            Next i

            'chargement des champs dans la table ULTIMATE_CREDITOR
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_UC2) <> objTableRecupDonnees.Rows.Count Then
                ' A count mismatch between read and processed rows fails this step.
                Return False
            End If
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------------------------------
    'Fonction permetant d'ajouter les données a la base EUROVIREMENT SEPA à partir de la base EUROVIREMENT
    '------------------------------------------------------------------------------------------------------
    Private Function AjouterUltimateDebtor() As Boolean

        Dim strMaj() As String
        Dim i As Integer
        Dim strSql As String

        ' Reads the ultimate debtor entries.
        strSql = "SELECT * FROM ULTIMATE_DEBTOR;"
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = General.RecupererDonneesBase(strSql, "SE_SCT1")
        If objTableRecupDonnees Is Nothing Then
            Return False
        Else
            ' An empty table returns True.
            If objTableRecupDonnees.Rows.Count = 0 Then Return True
            ReDim strMaj(objTableRecupDonnees.Rows.Count - 1)

            'Pour tout les documents de ULTIMATE_DEBTOR
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' All six columns are copied as returned, with SOC_CODE last.
                strMaj(i) = "INSERT INTO ULTIMATE_DEBTOR ( ULTDEB_RS, ULTDEB_AD1, ULTDEB_AD2, ULTDEB_CODEPAYS, ULTDEB_IDENT, SOC_CODE ) VALUES ( " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_RS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_AD1") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_AD2") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_CODEPAYS") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "ULTDEB_IDENT") & ", " & General.RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & " " & ");"

            Next i

            'chargement des champs dans la table ULTIMATE_DEBTOR
            If General.ExecuterTransaction(strMaj, "SE_SCT2", General.frmFormConversionSE.txtSCT_UD2) <> objTableRecupDonnees.Rows.Count Then
                ' A count mismatch between read and processed rows fails this step.
                Return False
            End If
        End If

        Return True

    End Function

    '-------------------------------------------------------------------------------------------------
    'Convertir la base de donnée EUROVIREMENT SEPA depuis la base EUROVIREMENT  
    '-------------------------------------------------------------------------------------------------
    Public Function ConvertirSCTSE2005() As Boolean

        ' Conversion only runs when the initial database is present. Otherwise the form is told
        ' the module is absent, and the function still returns True.
        If General.objBasesDeDonneesSE.BasesInitiales.BaseSCTInitiale.BasePresente Then

            'Conversion de la base EUROVIREMENT SEPA
            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA...", -1)
            ' For each table, the steps follow the same order: set the progress label, show the
            ' source row count in the first text box, reset the target text box to 0, then run the
            ' copy.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : BENEFICIAIRE", -1)
            ' Counts rows of BENEFICIAIRE through the source connection and shows the total in the
            ' source counter.
            General.frmFormConversionSE.MajNombreEnregistrements("BENEFICIAIRE", "SE_SCT1", General.frmFormConversionSE.txtSCT_BENEF1)
            ' Resets the target counter before the copy, so a failed run does not show a stale
            ' total from an earlier one.
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_BENEF2, 0)
            ' Beneficiaries are converted first. A failure reports the module as present but
            ' failed, and skips every later table.
            If Not AjouterBeneficiaire() Then
                ' Rows inserted by tables converted earlier in this run are not removed by this
                ' code when a later step fails.
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : SOCIETE_BENEFICIAIRE", -1)
            ' Company links are counted and then copied with the same steps.
            General.frmFormConversionSE.MajNombreEnregistrements("SOCIETE_BENEFICIAIRE", "SE_SCT1", General.frmFormConversionSE.txtSCT_SOC_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_SOC_BENEF2, 0)
            ' A failure here stops before domiciliations and every later table.
            If Not AjouterSocieteBeneficiaire() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : DOMICILIATION_BENEFICIAIRE", -1)
            ' Domiciliations are counted, the target counter is reset, then the rows are copied.
            General.frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_BENEFICIAIRE", "SE_SCT1", General.frmFormConversionSE.txtSCT_DOM_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_DOM_BENEF2, 0)
            ' A failed domiciliation copy ends the conversion with False.
            If Not AjouterDomiciliationBeneficiaire() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : REMISE_CT", -1)
            ' Transfer batches are counted before the copy.
            General.frmFormConversionSE.MajNombreEnregistrements("REMISE_CT", "SE_SCT1", General.frmFormConversionSE.txtSCT_REMISE_VIREMENT1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_REMISE_VIREMENT2, 0)
            ' A failed batch copy stops before the individual transfers are handled.
            If Not AjouterRemiseCT() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : VIREMENT", -1)
            ' The label says VIREMENT, but the counted and copied table is CREDIT_TRANSFERT.
            General.frmFormConversionSE.MajNombreEnregistrements("CREDIT_TRANSFERT", "SE_SCT1", General.frmFormConversionSE.txtSCT_VIREMENT1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_VIREMENT2, 0)
            ' A failure here reports the module as failed.
            If Not AjouterCreditTransfert() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : REPERE_BENEFICIAIRE", -1)
            ' Markers are counted and their target counter is reset.
            General.frmFormConversionSE.MajNombreEnregistrements("REPERE_BENEFICIAIRE", "SE_SCT1", General.frmFormConversionSE.txtSCT_REPERE_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_REPERE_BENEF2, 0)
            ' AjouterRepereBeneficiaire declares no return type, so under Option Strict Off it
            ' returns an Object holding the Boolean. It is therefore compared with = False instead
            ' of using Not.
            If AjouterRepereBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : BANQUE", -1)
            ' Banks are counted before the copy.
            General.frmFormConversionSE.MajNombreEnregistrements("BANQUE", "SE_SCT1", General.frmFormConversionSE.txtSCT_BANQUE1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_BANQUE2, 0)
            ' A failed bank copy ends the conversion.
            If Not AjouterBanque() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : ULTIMATE_CREDITOR", -1)
            ' Ultimate creditors are counted and their target counter is reset.
            General.frmFormConversionSE.MajNombreEnregistrements("ULTIMATE_CREDITOR", "SE_SCT1", General.frmFormConversionSE.txtSCT_UC1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_UC2, 0)
            ' A failure here stops before the ultimate debtors.
            If Not AjouterUltimateCreditor() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                Return False
            End If

            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA : ULTIMATE_DEBTOR", -1)
            ' Ultimate debtors are the last table converted.
            General.frmFormConversionSE.MajNombreEnregistrements("ULTIMATE_DEBTOR", "SE_SCT1", General.frmFormConversionSE.txtSCT_UD1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtSCT_UD2, 0)
            ' Only when this last step succeeds does the code go on to report the module as fully
            ' converted.
            If Not AjouterUltimateDebtor() Then
                General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, False)
                ' Returns False so the caller can tell a failed conversion apart from a successful
                ' one or from an absent database.
                Return False
            End If

            'Mise à jour de l'état du module dans le formulaire de conversion 
            General.frmFormConversionSE.MajResultatModule("SE_SCT1", True, True)

        Else

            'Mise à jour de la progressBar de l'état du formulaire
            General.frmFormConversionSE.MajProgressBar("Conversion de la base EUROVIREMENT SEPA...", 9)

            'Le module SE_SCT1 n'est pas présent dans le formulaire
            General.frmFormConversionSE.MajResultatModule("SE_SCT1", False, False)

        End If

        'Fin la subroutine
        Return True

    End Function

End Module
