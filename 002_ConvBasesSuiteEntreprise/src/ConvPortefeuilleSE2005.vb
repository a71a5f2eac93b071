''' <summary>
''' Copies the portfolio tables from the database reached through the connection key SE_PORT1 into
''' the one reached through SE_PORT2, one table at a time. ConvertirPortefeuilleSE2005 is the only
''' public entry point. It updates the conversion form's progress and counters, then calls the
''' private Ajouter functions in a fixed order and stops at the first one that fails. Each Ajouter
''' function reads every row of one source table into the shared objTableRecupDonnees, builds one
''' INSERT text per row from the values the General helpers return, and passes the whole array to
''' ExecuterTransaction. A step succeeds only when the count that call returns equals the number of
''' rows read, so the shared table must not be replaced between the read and that check.
''' </summary>
Module ConvPortefeuilleSE2005

    ''' <summary>
    ''' Holds the rows read by whichever Ajouter function ran last; each one overwrites it. Its
    ''' Rows.Count both sizes the INSERT array and is the expected count after ExecuterTransaction,
    ''' so nothing else may reassign it during one function's run.
    ''' </summary>
    Private objTableRecupDonnees As DataTable = New DataTable
    Private objTableMajDonnees As DataTable = New DataTable

    ''' <summary>
    ''' Copies CLIENT. Returns False if the source cannot be read or the target count disagrees, and
    ''' True when the rows are copied or the source table is empty. Example: 3 source rows give
    ''' sRequetes(0..2), and ExecuterTransaction must report 3 or the step fails.
    ''' </summary>
    Private Function AjouterClient() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        ' Ordering by CLI_CODE makes the INSERTs run in client-code order; the other tables are
        ' read with no ORDER BY, so their row order is whatever the source returns.
        sSelect = "SELECT * FROM CLIENT ORDER BY CLI_CODE;"

        ' Clearing the field first means that if the read throws, the field is left as Nothing
        ' rather than still holding the table from an earlier step.
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        ' Nothing signals a failed read and fails the step. An empty table is not an error: the
        ' next line returns True before anything is sent to the target.
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ' Builds one INSERT per source row, index-aligned with Rows, so the array length equals
        ' the count later compared with ExecuterTransaction's result.
        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' Each value is concatenated exactly as RecupererDonneesLigne returns it, and no
            ' quotes are added here, so the helper must already return SQL-ready literals. When
            ' editing, keep the column list and the value order in step, because they are matched
            ' only by position.
            sRequetes(iIndex) = "INSERT INTO CLIENT ( ID_CLIENT, CLI_CODE, CLI_RS, CLI_AD1, CLI_AD2, CLI_CP, CLI_VILLE, CLI_TEL, CLI_REFTIRE, CLI_SIREN, CLI_MAIL, CLI_MAJ ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "ID_CLIENT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_RS") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_AD1") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_AD2") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_CP") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_VILLE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_TEL") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_REFTIRE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_SIREN") & ", "

            ' An empty mail, which the helper returns as the empty SQL literal '', is written as
            ' NULL instead. Every column without such a check keeps '' as an empty string.
            ' Example: an empty mail gives ..., <CLI_SIREN>, NULL, <CLI_MAJ> );
            If ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_MAIL") <> "''" Then
                sRequetes(iIndex) = sRequetes(iIndex) & ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_MAIL") & ", "
            Else
                sRequetes(iIndex) = sRequetes(iIndex) & "NULL, "
            End If

            ' CLI_MAJ is the last column, so it is followed by the closing parenthesis rather than
            ' a comma.
            sRequetes(iIndex) = sRequetes(iIndex) & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_MAJ") & " " & _
                                    ");"

        Next

        ' The txtCLIENT2 box is passed along with the statements. A returned count other than the
        ' number of rows read, for example 2 for 3 rows, makes the step fail.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtCLIENT2) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Copies SOCIETE_CLIENT, which pairs SOC_CODE with ID_CLIENT, using the same read, build and
    ''' count check as AjouterClient. It runs after CLIENT, so the ID_CLIENT values it carries are
    ''' already in the target.
    ''' </summary>
    Private Function AjouterSocieteClient() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        sSelect = "SELECT * FROM SOCIETE_CLIENT;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' Both values are inserted unchanged, with no NULL substitution, so an empty value is
            ' stored as ''.
            sRequetes(iIndex) = "INSERT INTO SOCIETE_CLIENT ( SOC_CODE, ID_CLIENT ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "SOC_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "ID_CLIENT") & " " & _
                                    ");"

        Next

        ' The step fails unless the returned count equals the number of SOCIETE_CLIENT rows read;
        ' txtSOC_CLIENT2 is the box passed for this table.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtSOC_CLIENT2) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Copies DOMICILIATION_CLIENT, 7 columns keyed by DOC_CODE and carrying ID_CLIENT, with the
    ''' same pattern. Empty values stay as '' because no column here is mapped to NULL.
    ''' </summary>
    Private Function AjouterDomiciliationClient() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        sSelect = "SELECT * FROM DOMICILIATION_CLIENT;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' DOC_AGENCE is followed directly by ); with no separating space, unlike the other
            ' builders; the resulting SQL is equivalent.
            sRequetes(iIndex) = "INSERT INTO DOMICILIATION_CLIENT ( DOC_CODE, ID_CLIENT, DOC_CB, DOC_CG, DOC_COMPTE, DOC_CLERIB, DOC_AGENCE ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "ID_CLIENT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_CB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_CG") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_COMPTE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_CLERIB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_AGENCE") & _
                                    ");"

        Next

        ' Same count check as the other steps, using txtDOM_CLIENT2 as the box for this table.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtDOM_CLIENT2) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Copies REMISE_EFFET, 17 columns, with the same read, build and count-check pattern, except
    ''' that one column is not taken from the source.
    ''' </summary>
    Private Function AjouterRemiseEffet() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        sSelect = "SELECT * FROM REMISE_EFFET;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The third value is the fixed literal '0' for TYC_CODE, so every copied row gets that
            ' code whatever the source row holds. The source row is never asked for a TYC_CODE
            ' value, so the 17 listed columns still line up with 16 read values plus this literal.
            sRequetes(iIndex) = "INSERT INTO REMISE_EFFET ( REE_NUM, TYR_CODE, TYC_CODE, DOS_CODE, REE_CREATION, REE_DATE, REE_DATEVAL, REE_CB, REE_CG, REE_COMPTE, REE_CLERIB, REE_AGENCE, REE_BANQUE, REE_SIEGE, REE_IBAN1, REE_IBAN2, REE_REFERENCE ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_NUM") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "TYR_CODE") & ", " & _
                                    "'0'" & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOS_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_CREATION") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_DATE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_DATEVAL") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_CB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_CG") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_COMPTE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_CLERIB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_AGENCE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_BANQUE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_SIEGE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_IBAN1") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_IBAN2") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_REFERENCE") & " " & _
                                    ");"

        Next

        ' Same count check as the other steps; txtREMISE_EFFET2 is the box passed for this table.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtREMISE_EFFET2) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Copies EFFET, 28 columns. Its rows carry SOC_CODE, REE_NUM, DOC_CODE, CLI_CODE and ID_CLIENT
    ''' values copied by the earlier steps. It must run after those steps and before
    ''' CONTEXTE_FORCAGE, whose rows carry EFF_NUM.
    ''' </summary>
    Private Function AjouterEffet() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        sSelect = "SELECT * FROM EFFET;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The first 26 values are inserted as returned. The last two columns, EFF_MAIL and
            ' CLI_RATING, are appended below because either may be replaced by NULL.
            sRequetes(iIndex) = "INSERT INTO EFFET ( EFF_NUM, SOC_CODE, REE_NUM, DOC_CODE, CLI_CODE, ID_CLIENT, EFF_MONTANT, EFF_MONNAIE, EFF_ECHEANCE, EFF_CREATION, EFF_ACCEPT, EFF_REFTIRE, EFF_REFTIREUR, EFF_CATEGORIE, EFF_RS, EFF_AD1, EFF_AD2, EFF_CP, EFF_VILLE, EFF_TEL, EFF_CB, EFF_CG, EFF_COMPTE, EFF_CLERIB, EFF_AGENCE, EFF_SIREN, EFF_MAIL, CLI_RATING ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_NUM") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "SOC_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "REE_NUM") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "DOC_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_CODE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "ID_CLIENT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_MONTANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_MONNAIE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_ECHEANCE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CREATION") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_ACCEPT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_REFTIRE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_REFTIREUR") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CATEGORIE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_RS") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_AD1") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_AD2") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CP") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_VILLE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_TEL") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CG") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_COMPTE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_CLERIB") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_AGENCE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_SIREN") & ", "

            ' An empty mail becomes NULL, as CLI_MAIL does in AjouterClient.
            If ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_MAIL") <> "''" Then
                sRequetes(iIndex) = sRequetes(iIndex) & ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_MAIL") & ", "
            Else
                sRequetes(iIndex) = sRequetes(iIndex) & "NULL, "
            End If

            ' CLI_RATING is the last column, so both branches end with a space rather than a
            ' comma. The closing parenthesis is appended afterward so the two branches share it.
            ' Example: an empty rating gives ..., NULL );
            If ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_RATING") <> "''" Then
                sRequetes(iIndex) = sRequetes(iIndex) & ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CLI_RATING") & " "
            Else
                sRequetes(iIndex) = sRequetes(iIndex) & "NULL "
            End If

            ' Closes the VALUES list for whichever CLI_RATING branch was taken.
            sRequetes(iIndex) = sRequetes(iIndex) & ");"

        Next

        ' The step fails unless the returned count equals the number of EFFET rows read.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtEFFET2) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Copies CONTEXTE_FORCAGE, 22 columns, two of which may become NULL. Its rows carry EFF_NUM,
    ''' which is why it is the last step.
    ''' </summary>
    Private Function AjouterContexteForcage() As Boolean

        Dim sSelect As String
        Dim sRequetes() As String
        Dim iIndex As Integer

        sSelect = "SELECT * FROM CONTEXTE_FORCAGE;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = ConvBasesSuiteEntreprise.General.RecupererDonneesBase(sSelect, "SE_PORT1")

        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count = 0 Then Return True

        ReDim sRequetes(objTableRecupDonnees.Rows.Count - 1)
        iIndex = 0

        For iIndex = 0 To objTableRecupDonnees.Rows.Count - 1

            ' The statement is built in four pieces so that CONT_RISQUE (the fifth column) and
            ' CONT_PROFIL_VALID (the 21st) can be swapped for NULL while the columns and values
            ' still match by position.
            sRequetes(iIndex) = "INSERT INTO CONTEXTE_FORCAGE ( ID_CONTEXTE, EFF_NUM, CONT_PROFIL, CONT_DATE, CONT_RISQUE, CONT_RISQUE_1_AVANT, CONT_RISQUE_1_LIMITE, CONT_RISQUE_1_APRES, CONT_RISQUE_2_AVANT, CONT_RISQUE_2_LIMITE, CONT_RISQUE_2_APRES, CONT_RISQUE_3_AVANT, CONT_RISQUE_3_LIMITE, CONT_RISQUE_3_APRES, CONT_RISQUE_FORT_AVANT, CONT_RISQUE_FORT_LIMITE, CONT_RISQUE_FORT_APRES, CONT_INDICE_AVANT, CONT_INDICE_LIMITE, CONT_INDICE_APRES, CONT_PROFIL_VALID, CONT_DATE_VALID ) VALUES ( " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "ID_CONTEXTE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "EFF_NUM") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_PROFIL") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_DATE") & ", "

            ' An empty risk value ('') is stored as NULL. The numbered risk and index columns that
            ' follow keep their values as returned, even ''.
            If ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE") <> "''" Then
                sRequetes(iIndex) = sRequetes(iIndex) & ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE") & ", "
            Else
                sRequetes(iIndex) = sRequetes(iIndex) & "NULL, "
            End If

            sRequetes(iIndex) = sRequetes(iIndex) & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_1_AVANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_1_LIMITE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_1_APRES") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_2_AVANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_2_LIMITE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_2_APRES") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_3_AVANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_3_LIMITE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_3_APRES") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_FORT_AVANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_FORT_LIMITE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_RISQUE_FORT_APRES") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_INDICE_AVANT") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_INDICE_LIMITE") & ", " & _
                                    ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_INDICE_APRES") & ", "

            ' CONT_PROFIL_VALID gets the same NULL mapping. CONT_DATE_VALID, after it, is always
            ' copied as returned.
            If ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_PROFIL_VALID") <> "''" Then
                sRequetes(iIndex) = sRequetes(iIndex) & ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_PROFIL_VALID") & ", "
            Else
                sRequetes(iIndex) = sRequetes(iIndex) & "NULL, "
            End If

            sRequetes(iIndex) = sRequetes(iIndex) & _
                                     ConvBasesSuiteEntreprise.General.RecupererDonneesLigne(objTableRecupDonnees, iIndex, "CONT_DATE_VALID") & " " & _
                                     ");"

        Next

        ' Nothing is passed in place of a text box, so no counter box on the form is tied to this
        ' table; the count check still applies.
        If ConvBasesSuiteEntreprise.General.ExecuterTransaction(sRequetes, "SE_PORT2", Nothing) <> objTableRecupDonnees.Rows.Count Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Entry point of the module. Returns False only when a copy step fails. When the source base
    ''' is reported absent, it marks the module as skipped and returns True, so callers can tell a
    ''' failure from an absence.
    ''' </summary>
    Public Function ConvertirPortefeuilleSE2005() As Boolean

        Dim iNbEnreg As Integer = 0

        ' BasePresente decides whether anything is copied. When it is False, no Ajouter function
        ' runs and the target is not touched.
        If ConvBasesSuiteEntreprise.General.objBasesDeDonneesSE.BasesInitiales.BasePortefeuilleInitiale.BasePresente = True Then

            ' Each stage passes -1 as the second progress argument, while the absent-base branch
            ' below passes 5.
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE...", -1)

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : CLIENT", -1)
            ' Before each step, one MajNombreEnregistrements overload receives the table name, the
            ' source key and the *1 box, and the other sets the *2 box to 0. The *2 box is the one
            ' later handed to ExecuterTransaction for that table.
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements("CLIENT", "SE_PORT1", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtCLIENT1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements(ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtCLIENT2, 0)
            ' The order CLIENT, SOCIETE_CLIENT, DOMICILIATION_CLIENT, REMISE_EFFET, EFFET,
            ' CONTEXTE_FORCAGE puts each table after the tables whose key values its rows carry.
            ' On failure, the module is reported with (True, False) and the method returns at
            ' once. Tables written by earlier steps are not undone here.
            If AjouterClient() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : SOCIETE_CLIENT", -1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements("SOCIETE_CLIENT", "SE_PORT1", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtSOC_CLIENT1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements(ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtSOC_CLIENT2, 0)
            ' Each later step follows the same pattern: progress text, counter setup, copy, then
            ' the same failure report and early return.
            If AjouterSocieteClient() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : DOMICILIATION_CLIENT", -1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_CLIENT", "SE_PORT1", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtDOM_CLIENT1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements(ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtDOM_CLIENT2, 0)
            If AjouterDomiciliationClient() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : REMISE_EFFET", -1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements("REMISE_EFFET", "SE_PORT1", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtREMISE_EFFET1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements(ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtREMISE_EFFET2, 0)
            If AjouterRemiseEffet() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : EFFET", -1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements("EFFET", "SE_PORT1", ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtEFFET1)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajNombreEnregistrements(ConvBasesSuiteEntreprise.General.frmFormConversionSE.txtEFFET2, 0)
            If AjouterEffet() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE : CONTEXTE_FORCAGE", -1)
            ' CONTEXTE_FORCAGE gets a progress message but no count boxes, which matches the
            ' Nothing it passes to ExecuterTransaction.
            If AjouterContexteForcage() = False Then
                ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, False)
                Return False
            End If

            ' Reached only after all six steps succeed; (True, True) reports the module as present
            ' and converted.
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", True, True)

        Else

            ' The source base is absent: the module is reported with (False, False), and the
            ' method still returns True, so callers do not treat the absence as a failure.
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajProgressBar("Conversion de la base PORTEFEUILLE...", 5)
            ConvBasesSuiteEntreprise.General.frmFormConversionSE.MajResultatModule("SE_PORT1", False, False)

        End If

        Return True

    End Function

End Module
