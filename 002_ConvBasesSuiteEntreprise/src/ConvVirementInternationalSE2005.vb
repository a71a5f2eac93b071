''' <summary>
''' Copies the international transfer data from the source database, read under the key
''' "SE_VIRINT1", into the target database, written under "SE_VIRINT2", one table at a time.
''' ConvertirVirementInternationalSE2005 drives the run. For each table it updates the conversion
''' form's progress text and its source and target counters, then calls the matching Ajouter
''' function, and it stops at the first function that returns False. Each Ajouter function reads the
''' whole table into the shared field objTableRecupDonnees, builds one INSERT statement per row from
''' the values returned by General.RecupererDonneesLigne, and passes the array to
''' General.ExecuterTransaction. Every function overwrites that shared field, so its content only
''' belongs to whichever function filled it last.
''' </summary>
Module ConvVirementInternationalSE2005

    'Specifique recuperation
    Private objTableRecupDonnees As New DataTable

    'Specifique maj
    Private objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Copies BENEFICIAIRE row by row. Returns False when the read gives Nothing or when
    ''' ExecuterTransaction reports a count other than the number of rows read. Returns True
    ''' otherwise, including for an empty source table. BENEF_MAIL is the only column that gets
    ''' special handling: an empty value is written as NULL.
    ''' </summary>
    Private Function AjouterBeneficiaire() As Boolean

        ' SELECT * loads every source column, but only the ten columns named in the INSERT below
        ' are carried over to the target.
        Dim strSELECT As String = "SELECT * FROM BENEFICIAIRE;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' The shared field is reset and then reloaded, so nothing from a previous table can leak
        ' into this one. A Nothing result is treated as a failed read.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        ' A failed read returns False, and the caller then marks the whole module as failed and
        ' stops.
        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            ' An empty table counts as success without writing anything. ExecuterTransaction is
            ' never called, so the target counter keeps the 0 that the caller set just before.
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        ' The array was declared with upper bound Rows.Count - 1, so it has exactly one slot per
        ' row. For example, 3 rows give indices 0, 1 and 2, and each is filled once by this loop.
        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' Values are concatenated with no quoting of their own, so each string from
            ' RecupererDonneesLigne goes into the SQL exactly as returned. The column list and the
            ' value list must keep the same order and length: adding a column means adding both
            ' the name and its value at the same position.
            strREQUETE(lIntBoucle) = "INSERT INTO BENEFICIAIRE ( " & _
            "ID_BENEF, " & _
            "BENEF_CODE, " & _
            "BENEF_RS, " & _
            "BENEF_AD1, " & _
            "BENEF_AD2, " & _
            "BENEF_AD3, " & _
            "BENEF_CODEPAYS, " & _
            "BENEF_IDNAT, " & _
            "BENEF_TEL, " & _
            "BENEF_MAIL " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BENEF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_RS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_AD3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_CODEPAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_IDNAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_TEL") & ", "

            ' The comparison with "''" shows that an empty text comes back as a pair of quotes. In
            ' that case the column is written as NULL rather than as an empty string. For example,
            ' a row with no mail ends with "..., NULL );".
            If General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MAIL") = "''" Then
                ' NULL is followed by a space rather than a comma, because BENEF_MAIL is the last
                ' column in the list.
                strREQUETE(lIntBoucle) &= "NULL "
            Else
                ' A non-empty mail is appended exactly as RecupererDonneesLigne returned it.
                strREQUETE(lIntBoucle) = strREQUETE(lIntBoucle) & General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MAIL") & " "
            End If

            ' This closes the VALUES list after either branch, so each row's statement is complete
            ' before the next iteration.
            strREQUETE(lIntBoucle) &= ");"

        Next lIntBoucle

        ' ExecuterTransaction receives every statement, the target key and the form's target-side
        ' text box for this table. Success requires its return to equal the number of rows read.
        ' For example, 10 rows read and 9 reported gives False.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_BENEF2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Copies the SOC_CODE / ID_BENEF pairs of SOCIETE_BENEFICIAIRE. The pattern is the same as for
    ''' BENEFICIAIRE, but there is no NULL substitution, so every value passes through exactly as
    ''' RecupererDonneesLigne returns it.
    ''' </summary>
    Private Function AjouterSocieteBeneficiaire() As Boolean

        Dim strSELECT As String = "SELECT * FROM SOCIETE_BENEFICIAIRE;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' This replaces the BENEFICIAIRE rows left in the shared field by the previous step.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            ' No rows means nothing to insert and a True result, so the caller goes on to the next
            ' table.
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' Each statement has two columns and two values, and the trailing space before ");"
            ' replaces the comma that follows the other values.
            strREQUETE(lIntBoucle) = "INSERT INTO SOCIETE_BENEFICIAIRE ( " & _
            "SOC_CODE, " & _
            "ID_BENEF " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "SOC_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BENEF") & " " & _
            ");"

        Next lIntBoucle

        ' The SOCIETE_BENEFICIAIRE target text box is passed here, so the form shows this table's
        ' count and not the previous one's.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_SOC_BENEF2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Copies DOMICILIATION_BENEFICIAIRE with six columns, including ID_BENEF and ID_BANQUE as
    ''' stored in the source. DOB_IBAN is written as returned, with no NULL substitution even when
    ''' it is empty.
    ''' </summary>
    Private Function AjouterDomiciliationBeneficiaire() As Boolean

        Dim strSELECT As String = "SELECT * FROM DOMICILIATION_BENEFICIAIRE;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' Same source key as the other tables. Only the SELECT text decides which table ends up in
        ' the shared field.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The six column names and the six values are in matching order. DOB_IBAN is last, so
            ' it is followed by a space and not a comma.
            strREQUETE(lIntBoucle) = "INSERT INTO DOMICILIATION_BENEFICIAIRE ( " & _
            "DOB_CODE, " & _
            "DOB_AGENCE, " & _
            "ID_BENEF, " & _
            "ID_BANQUE, " & _
            "DOB_TYPE, " & _
            "DOB_IBAN " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_AGENCE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BENEF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BANQUE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_TYPE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_IBAN") & " " & _
            ");"

        Next lIntBoucle

        ' A count mismatch returns False, and the caller then skips REMISE_VIREMENT and every
        ' later table.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_DOM_BENEF2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Copies REMISE_VIREMENT, whose fourteen columns are all written exactly as
    ''' RecupererDonneesLigne returns them, with no special case for empty values.
    ''' </summary>
    Private Function AjouterRemiseVirement() As Boolean

        Dim strSELECT As String = "SELECT * FROM REMISE_VIREMENT;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' The result of the previous step is discarded here, and a Nothing result still counts as
        ' a read failure.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' Date and code columns such as REV_CREATION, REV_DATE and REV_DATE_QUALIF get no
            ' conversion here. Whatever text the helper produces for them is placed in the
            ' statement as is.
            strREQUETE(lIntBoucle) = "INSERT INTO REMISE_VIREMENT ( " & _
            "REV_NUM, " & _
            "DOS_CODE, " & _
            "REV_CREATION, " & _
            "REV_DATE, " & _
            "REV_AGENCE, " & _
            "REV_BANQUE, " & _
            "REV_SIEGE, " & _
            "REV_IBAN, " & _
            "REV_REFERENCE, " & _
            "REV_DATE_QUALIF, " & _
            "REV_CODE_SERVICE, " & _
            "REV_INSTR_PRIORITAIRE, " & _
            "REV_MODULE, " & _
            "REV_RFT " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_NUM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOS_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_CREATION") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_DATE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_AGENCE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_BANQUE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_SIEGE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_IBAN") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_REFERENCE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_DATE_QUALIF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_CODE_SERVICE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_INSTR_PRIORITAIRE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_MODULE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_RFT") & " " & _
            ");"

        Next lIntBoucle

        ' True only when every REMISE_VIREMENT statement is counted by ExecuterTransaction.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_REMISE_VIREMENT2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Copies VIREMENT. Every column is passed through except VIR_QUALIFIANT_MONTANT_ORDRE, which
    ''' is written as NULL when it is empty. The value list must line up one-to-one with the long
    ''' column list, or the INSERT puts values into the wrong columns.
    ''' </summary>
    Private Function AjouterVirement() As Boolean

        Dim strSELECT As String = "SELECT * FROM VIREMENT;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' The same reset-and-reload step as the other functions. Only VIREMENT rows are in the
        ' shared field until the next function replaces them.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The concatenation stops after VIR_MODULE with a trailing ", ", leaving the last
            ' column to be appended by the branch below.
            strREQUETE(lIntBoucle) = "INSERT INTO VIREMENT ( " & _
            "VIR_NUM, " & _
            "SOC_CODE, " & _
            "REV_NUM, " & _
            "DOB_CODE, " & _
            "ID_BENEF, " & _
            "BENEF_CODE, " & _
            "VIR_MONTANT, " & _
            "VIR_DEVISE, " & _
            "VIR_NBDECIMALE, " & _
            "VIR_REF_OPE, " & _
            "VIR_CODEPAYS_BDF, " & _
            "VIR_ECO, " & _
            "VIR_FRAIS, " & _
            "VIR_MODE_REG, " & _
            "VIR_MOTIF1, " & _
            "VIR_MOTIF2, " & _
            "VIR_MOTIF3, " & _
            "VIR_MOTIF4, " & _
            "VIR_EXECUTION, " & _
            "VIR_RS, " & _
            "VIR_AD1, " & _
            "VIR_AD2, " & _
            "VIR_AD3, " & _
            "VIR_TEL, " & _
            "VIR_IDNAT, " & _
            "VIR_AGENCE, " & _
            "VIR_BENEF_CODEPAYS, " & _
            "VIR_IBAN, " & _
            "VIR_TYPE, " & _
            "ID_BANQUE, " & _
            "VIR_BQE_NOM, " & _
            "VIR_BQE_AD1, " & _
            "VIR_BQE_AD2, " & _
            "VIR_BQE_AD3, " & _
            "VIR_BQE_BIC, " & _
            "VIR_BQE_CODEPAYS, " & _
            "VIR_REPERE, " & _
            "VIR_SEL, " & _
            "DOS_CODE, " & _
            "VIR_RC1, " & _
            "VIR_RC2, " & _
            "VIR_RC3, " & _
            "VIR_REF_CONTRAT, " & _
            "VIR_DATE_ACHAT, " & _
            "VIR_TAUX, " & _
            "VIR_BQEINTERMEDIAIRE_NOM, " & _
            "VIR_BQEINTERMEDIAIRE_BIC, " & _
            "VIR_BQEINTERMEDIAIRE_PAYS, " & _
            "VIR_BQEINTERMEDIAIRE_AD1, " & _
            "VIR_BQEINTERMEDIAIRE_AD2, " & _
            "VIR_BQEINTERMEDIAIRE_AD3, " & _
            "VIR_FRAIS_INTITULE, " & _
            "VIR_FRAIS_DEVISE, " & _
            "VIR_FRAIS_CODE_PAYS, " & _
            "VIR_FRAIS_NBDECIMALE, " & _
            "VIR_FRAIS_IBAN, " & _
            "VIR_FRAIS_TYPE, " & _
            "VIR_DATE_QUALIF, " & _
            "VIR_MODULE, " & _
            "VIR_QUALIFIANT_MONTANT_ORDRE " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_NUM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "SOC_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "REV_NUM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BENEF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MONTANT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_DEVISE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_NBDECIMALE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_REF_OPE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_CODEPAYS_BDF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_ECO") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MODE_REG") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MOTIF1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MOTIF2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MOTIF3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MOTIF4") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_EXECUTION") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_RS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_AD3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_TEL") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_IDNAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_AGENCE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BENEF_CODEPAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_IBAN") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_TYPE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BANQUE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_NOM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_AD3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_BIC") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQE_CODEPAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_REPERE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_SEL") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOS_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_RC1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_RC2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_RC3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_REF_CONTRAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_DATE_ACHAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_TAUX") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_NOM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_BIC") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_PAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_BQEINTERMEDIAIRE_AD3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_INTITULE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_DEVISE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_CODE_PAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_NBDECIMALE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_IBAN") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_FRAIS_TYPE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_DATE_QUALIF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_MODULE") & ", "

            ' An empty qualifier, returned as "''", becomes NULL. Any other value is copied as is.
            ' For example, a row with no qualifier ends with "..., NULL );".
            If General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_QUALIFIANT_MONTANT_ORDRE") = "''" Then
                strREQUETE(lIntBoucle) &= "NULL "
            Else
                ' The non-empty branch appends the value and a space, which leaves the statement
                ' ready for the closing parenthesis.
                strREQUETE(lIntBoucle) = strREQUETE(lIntBoucle) & General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "VIR_QUALIFIANT_MONTANT_ORDRE") & " "
            End If


            ' This closes the statement for both branches of the qualifier test.
            strREQUETE(lIntBoucle) &= ");"

        Next lIntBoucle

        ' The VIREMENT target text box and the row count decide the result, in the same way as for
        ' the other tables.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_VIREMENT2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function


    ''' <summary>
    ''' Copies REPERE_BENEFICIAIRE. The six BENEF_FRAIS_* columns are copied from the source only
    ''' when BENEF_FRAIS_INTITULE is not empty. Otherwise they get fixed values. The function
    ''' returns False on a failed read or a count mismatch, and True otherwise.
    ''' </summary>
    Private Function AjouterRepereBeneficiaire()

        Dim strSELECT As String = "SELECT * FROM REPERE_BENEFICIAIRE;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' This reloads the shared field with REPERE_BENEFICIAIRE. A Nothing result leads to the
        ' False return just below.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The statement is built up to BENEF_BQEINTERMEDIAIRE_AD3 with a trailing comma. The
            ' branch below must then supply exactly six values, each followed by a comma, to fill
            ' BENEF_FRAIS_INTITULE through BENEF_FRAIS_TYPE in list order.
            strREQUETE(lIntBoucle) = "INSERT INTO REPERE_BENEFICIAIRE ( " & _
            "ID_BENEF, " & _
            "DOB_CODE, " & _
            "BENEF_REPERE, " & _
            "BENEF_MONTANT, " & _
            "BENEF_DEVISE, " & _
            "BENEF_NBDECIMALE, " & _
            "BENEF_REF_OPE, " & _
            "BENEF_CODEPAYS_BDF, " & _
            "BENEF_MOTIF1, " & _
            "BENEF_MOTIF2, " & _
            "BENEF_MOTIF3, " & _
            "BENEF_MOTIF4, " & _
            "BENEF_ECO, " & _
            "BENEF_FRAIS, " & _
            "BENEF_MODE_REG, " & _
            "BENEF_RC1, " & _
            "BENEF_RC2, " & _
            "BENEF_RC3, " & _
            "BENEF_REF_CONTRAT, " & _
            "BENEF_DATE_ACHAT, " & _
            "BENEF_TAUX, " & _
            "BENEF_BQEINTERMEDIAIRE_NOM, " & _
            "BENEF_BQEINTERMEDIAIRE_BIC, " & _
            "BENEF_BQEINTERMEDIAIRE_PAYS, " & _
            "BENEF_BQEINTERMEDIAIRE_AD1, " & _
            "BENEF_BQEINTERMEDIAIRE_AD2, " & _
            "BENEF_BQEINTERMEDIAIRE_AD3, " & _
            "BENEF_FRAIS_INTITULE, " & _
            "BENEF_FRAIS_DEVISE, " & _
            "BENEF_FRAIS_CODE_PAYS, " & _
            "BENEF_FRAIS_NBDECIMALE, " & _
            "BENEF_FRAIS_IBAN, " & _
            "BENEF_FRAIS_TYPE, " & _
            "BENEF_DATE_QUALIF " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BENEF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "DOB_CODE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_REPERE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MONTANT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_DEVISE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_NBDECIMALE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_REF_OPE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_CODEPAYS_BDF") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MOTIF1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MOTIF2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MOTIF3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MOTIF4") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_ECO") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_MODE_REG") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_RC1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_RC2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_RC3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_REF_CONTRAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_DATE_ACHAT") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_TAUX") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_NOM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_BIC") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_PAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_BQEINTERMEDIAIRE_AD3") & ", "

            ' The intitule alone decides the whole fees group. When it is present, all six source
            ' values are copied even if some of them are empty. When it is empty, all six are
            ' replaced, whatever the source holds.
            If General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_INTITULE") <> "''" Then
                ' Each value is appended in the same order as the column list: intitule, devise,
                ' code pays, nombre de decimales, IBAN, type.
                strREQUETE(lIntBoucle) = strREQUETE(lIntBoucle) & General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_INTITULE") & ", " & _
                General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_DEVISE") & ", " & _
                General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_CODE_PAYS") & ", " & _
                General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_NBDECIMALE") & ", " & _
                General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_IBAN") & ", " & _
                General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_FRAIS_TYPE") & ", "
            Else
                ' In list order, these six values fill BENEF_FRAIS_INTITULE, DEVISE, CODE_PAYS,
                ' NBDECIMALE, IBAN and TYPE. A row with an empty intitule therefore gets
                ' BENEF_FRAIS_NBDECIMALE = 2, and the other five columns are NULL.
                strREQUETE(lIntBoucle) &= "NULL, NULL, NULL, 2, NULL, NULL, "
            End If

            ' BENEF_DATE_QUALIF is appended in every case and closes the statement. An empty value
            ' here goes through as returned, not as NULL.
            strREQUETE(lIntBoucle) = strREQUETE(lIntBoucle) & General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BENEF_DATE_QUALIF") & " " & ");"

        Next lIntBoucle

        ' The REPERE_BENEFICIAIRE target text box is passed to ExecuterTransaction, and the row
        ' count is compared the same way as for the other tables.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_REPERE_BENEF2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Copies BANQUE with its seven columns passed through unchanged. It is the last table in the
    ''' driver's sequence.
    ''' </summary>
    Private Function AjouterBanque() As Boolean

        Dim strSELECT As String = "SELECT * FROM BANQUE;"
        Dim lIntBoucle As Integer

        '========================================================================================================
        'Etape 1 : Recuperer les donnees
        '========================================================================================================

        objTableRecupDonnees = Nothing
        ' This replaces the REPERE_BENEFICIAIRE rows from the previous step with the BANQUE rows.
        objTableRecupDonnees = General.RecupererDonneesBase(strSELECT, "SE_VIRINT1")

        If objTableRecupDonnees Is Nothing Then
            Return (False)
        ElseIf objTableRecupDonnees.Rows.Count = 0 Then
            Return (True)
        End If

        '========================================================================================================
        'Etape 2 : Ajouter les donnees
        '========================================================================================================

        Dim strREQUETE(objTableRecupDonnees.Rows.Count - 1) As String

        For lIntBoucle = 0 To objTableRecupDonnees.Rows.Count - 1

            ' BQE_BIC closes the list without a comma, so any new column added after it needs a
            ' comma inserted before it in both lists.
            strREQUETE(lIntBoucle) = "INSERT INTO BANQUE ( " & _
            "ID_BANQUE, " & _
            "BQE_CODEPAYS, " & _
            "BQE_NOM, " & _
            "BQE_AD1, " & _
            "BQE_AD2, " & _
            "BQE_AD3, " & _
            "BQE_BIC " & _
            ") VALUES ( " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "ID_BANQUE") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_CODEPAYS") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_NOM") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_AD1") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_AD2") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_AD3") & ", " & _
            General.RecupererDonneesLigne(objTableRecupDonnees, lIntBoucle, "BQE_BIC") & " " & _
            ");"

        Next lIntBoucle

        ' A mismatch here fails the module even though every earlier table has already been
        ' written by its own ExecuterTransaction call.
        If General.ExecuterTransaction(strREQUETE, "SE_VIRINT2", General.frmFormConversionSE.txtVIRINT_BANQUE2) <> objTableRecupDonnees.Rows.Count Then
            Return (False)
        Else
            Return (True)
        End If

    End Function

    ''' <summary>
    ''' Public entry point. It returns False only when one of the seven table copies fails. It
    ''' returns True when all of them succeed, and also when the source base is flagged as absent,
    ''' in which case nothing is converted.
    ''' </summary>
    Public Function ConvertirVirementInternationalSE2005() As Boolean

        ' The BasePresente flag on the initial international transfer base decides between running
        ' the conversion and only reporting that module as not processed.
        If General.objBasesDeDonneesSE.BasesInitiales.BaseVirInternationalInitiale.BasePresente = True Then

            '-----------------------------------------------------------------------------------
            Dim lIntNombreEnregistrements As Integer = 0

            ' Every step in this branch passes -1 as the second argument of MajProgressBar. Only
            ' the label changes from table to table.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL...", -1)


            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : BENEFICIAIRE", -1)
            ' The string overload receives the table name, the source key and the source-side text
            ' box for BENEFICIAIRE. The next call gives the target-side box a 0 before the copy,
            ' and that same box is then passed to ExecuterTransaction.
            General.frmFormConversionSE.MajNombreEnregistrements("BENEFICIAIRE", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_BENEF2, 0)

            ' On failure the module result is reported with True, False and the run stops. Later
            ' tables are not attempted, and tables already written were handled by their own
            ' ExecuterTransaction calls.
            If AjouterBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If

            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : SOCIETE_BENEFICIAIRE", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("SOCIETE_BENEFICIAIRE", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_SOC_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_SOC_BENEF2, 0)

            ' SOCIETE_BENEFICIAIRE is reached only after BENEFICIAIRE has succeeded. The sequence
            ' is strictly in order and short-circuits on the first False.
            If AjouterSocieteBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If


            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : DOMICILIATION_BENEFICIAIRE", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_BENEFICIAIRE", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_DOM_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_DOM_BENEF2, 0)

            ' The same failure handling as the other steps: one failed table ends the whole module
            ' with a False result.
            If AjouterDomiciliationBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If

            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT : REMISE_VIREMENT", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("REMISE_VIREMENT", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_REMISE_VIREMENT1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_REMISE_VIREMENT2, 0)

            ' REMISE_VIREMENT is copied before VIREMENT in this sequence.
            If AjouterRemiseVirement() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If


            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : VIREMENT", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("VIREMENT", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_VIREMENT1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_VIREMENT2, 0)

            ' VIREMENT runs only after the beneficiary, domiciliation and remise tables have all
            ' returned True.
            If AjouterVirement() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If

            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : REPERE_BENEFICIAIRE", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("REPERE_BENEFICIAIRE", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_REPERE_BENEF1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_REPERE_BENEF2, 0)

            ' REPERE_BENEFICIAIRE is copied after VIREMENT. A failure here still leaves BANQUE
            ' unconverted.
            If AjouterRepereBeneficiaire() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If

            '-----------------------------------------------------------------------------------
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL : BANQUE", -1)
            General.frmFormConversionSE.MajNombreEnregistrements("BANQUE", "SE_VIRINT1", General.frmFormConversionSE.txtVIRINT_BANQUE1)
            General.frmFormConversionSE.MajNombreEnregistrements(General.frmFormConversionSE.txtVIRINT_BANQUE2, 0)

            ' BANQUE is the last copy. Its failure reports the module as failed, just like the
            ' earlier steps.
            If AjouterBanque() = False Then
                General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, False)
                Return (False)
            End If


            ' This is reached only when all seven Ajouter functions have returned True, and the
            ' module result is then reported with True, True.
            General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", True, True)

        Else

            ' Without a source base no table is read. The progress call gets 7 here instead of -1,
            ' and the module result is reported with False, False.
            General.frmFormConversionSE.MajProgressBar("Conversion de la base VIREMENT INTERNATIONAL...", 7)
            General.frmFormConversionSE.MajResultatModule("SE_VIRINT1", False, False)

        End If

        ' Also reached when the base is absent, so a missing international transfer base does not
        ' count as a conversion failure for the caller.
        Return (True)

    End Function

End Module
