''' <summary>
''' Copies six tables row by row from the database reached as "SE_SOC1" into the one reached as
''' "SE_SOC2". Each row read becomes one INSERT statement, and each table's statements run as one
''' batch through ExecuterTransaction. ConvertirSocieteSE2005 is the only public entry: it calls the
''' private Ajouter functions in a fixed order (SOCIETE, DOMICILIATION_SOCIETE, COMPTE_RFT,
''' NO_EMETTEUR, CONTACT, COMPTE_COFACE), refreshes the displays on frmFormConversionSE before each
''' one, and stops at the first that returns False. All Ajouter functions share one module-level
''' DataTable, and a table counts as copied only when ExecuterTransaction reports as many rows as
''' were read; an empty source table counts as copied with no write.
''' </summary>
Module ConvSocieteSE2005

    ''' <summary>
    ''' Holds the rows of whichever source table the current Ajouter function has just read. Every
    ''' Ajouter function overwrites it, then reads its Rows.Count again after the write to check the
    ''' result, so the field must still hold that function's own table at that point; an overlapping
    ''' call would replace it.
    ''' </summary>
    Dim objTableRecupDonnees As New DataTable


    ''' <summary>
    ''' Copies SOCIETE by reading all rows from "SE_SOC1" and building one INSERT per row into an
    ''' array with the same index. It returns True only if the whole batch reports as many rows as
    ''' were read, or if there were no rows.
    ''' </summary>
    Private Function AjouterSociete() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM SOCIETE;"

        ' Cleared first so that, if RecupererDonneesBase throws, the field does not still hold the
        ' rows of the previous table.
        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        ' A Nothing result from the read fails this table before anything has been written for it.
        If objTableRecupDonnees Is Nothing Then

            Return False

        End If

        ' With zero rows no array is built and ExecuterTransaction is not called, so an empty
        ' source table returns True.
        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' One slot per source row, so statement i always comes from row i; for 3 rows the
            ' array is (0 To 2).
            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Each value is spliced in exactly as RecupererDonneesLigne returns it, with no
                ' quotes added here, so that text must already be a valid SQL literal. The column
                ' list and the value list must keep the same order and length. SOC_CODEPAYS is
                ' always written as 'FR', whatever the source row holds.
                lstrSQLInsert(lIntIndice) = "INSERT INTO SOCIETE " _
                                            & "( " _
                                                      & "SOC_CODE, " _
                                                      & "SOC_NOM, " _
                                                      & "SOC_AD1, " _
                                                      & "SOC_AD2, " _
                                                      & "SOC_CP, " _
                                                      & "SOC_VILLE, " _
                                                      & "SOC_CODEPAYS, " _
                                                      & "SOC_SIRET, " _
                                                      & "ID_CONTACT, " _
                                                      & "ID_COFACE " _
                                             & ") VALUES ( " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_CODE") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_NOM") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_AD1") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_AD2") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_CP") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_VILLE") & ", " _
                                                      & "'FR', " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_SIRET") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "ID_CONTACT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "ID_COFACE") & " " _
                                             & ");"

            Next

            ' Success needs the count returned for the batch to equal the number of rows read; for
            ' example, 3 rows read and a return of 2 makes this table fail. The text box passed
            ' here is the one ConvertirSocieteSE2005 reset with 0 just before this call.
            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtSOCIETE2) <> objTableRecupDonnees.Rows.Count Then

                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Copies DOMICILIATION_SOCIETE into 36 target columns. Unlike the other tables, the statement
    ''' is built in pieces so that some columns get fixed values or defaults when the source value
    ''' is empty. Every branch must append exactly the number of comma-terminated values its columns
    ''' need, or the VALUES list shifts against the column list.
    ''' </summary>
    Private Function AjouterCompte() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM DOMICILIATION_SOCIETE;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        If objTableRecupDonnees Is Nothing Then

            Return False

        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                ' First piece: the full column list plus the first eight values, DOS_CODE through
                ' DOS_INTITULE, each followed by a comma for the next piece.
                lstrSQLInsert(lIntIndice) = "INSERT INTO DOMICILIATION_SOCIETE " _
                                            & "( " _
                                                    & "DOS_CODE, " _
                                                    & "SOC_CODE, " _
                                                    & "DOS_CB, " _
                                                    & "DOS_CG, " _
                                                    & "DOS_COMPTE, " _
                                                    & "DOS_CLERIB, " _
                                                    & "DOS_AGENCE, " _
                                                    & "DOS_INTITULE, " _
                                                    & "DOS_DEVISE, " _
                                                    & "DOS_NBDECIMALE, " _
                                                    & "DOS_BANQUE, " _
                                                    & "DOS_SIEGE, " _
                                                    & "DOS_NUMFAX, " _
                                                    & "DOS_ACC, " _
                                                    & "DOS_NOMFIC, " _
                                                    & "DOS_TYPE, " _
                                                    & "DOS_STRUCT_REMISE, " _
                                                    & "DOS_GEN_SOLDE, " _
                                                    & "DOS_SOLDE_INI, " _
                                                    & "DOS_SOLDE_DEVISE_INI, " _
                                                    & "DOS_NUM_PREM_RLV, " _
                                                    & "DOS_NUM_DERN_RLV, " _
                                                    & "DOS_DATE_DERN_RLV, " _
                                                    & "DOS_SOLDE_DERN_RLV, " _
                                                    & "DOS_SUPPRIMER, " _
                                                    & "DOS_BIC, " _
                                                    & "DOS_CODEPAYS, " _
                                                    & "DOS_IBAN, " _
                                                    & "DOS_FRAIS_INTITULE, " _
                                                    & "DOS_FRAIS_DEVISE, " _
                                                    & "DOS_FRAIS_CODE_PAYS, " _
                                                    & "DOS_FRAIS_NBDECIMALE, " _
                                                    & "DOS_FRAIS_IBAN, " _
                                                    & "DOS_FRAIS_TYPE, " _
                                                    & "DOS_MONTANT_DECOUVERT, " _
                                                    & "DOS_ACC_DATE " _
                                             & ") VALUES ( " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CODE") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "SOC_CODE") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CB") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CG") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_COMPTE") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CLERIB") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_AGENCE") & ", " _
                                                     & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_INTITULE") & ", "

                ' An empty source value is the two-character text '' as returned by
                ' RecupererDonneesLigne. When DOS_DEVISE is empty, both DOS_DEVISE and
                ' DOS_NBDECIMALE are replaced and the source DOS_NBDECIMALE is ignored: a row with
                ' no currency and 3 decimals is written as 'EUR', '2'.
                If RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_DEVISE") = "''" Then

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & "'EUR', '2', "

                Else

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_DEVISE") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NBDECIMALE") & ", "

                End If

                ' Five values copied as read, DOS_BANQUE through DOS_NOMFIC, bringing the list to
                ' 15 values.
                lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_BANQUE") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_SIEGE") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NUMFAX") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_ACC") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NOMFIC") & ", "

                ' An empty DOS_TYPE becomes SQL NULL instead of an empty string literal.
                If RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_TYPE") = "''" Then

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & "NULL, "

                Else

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_TYPE") & ", "

                End If

                ' An empty DOS_STRUCT_REMISE is written as '1'; any other value is copied as read.
                If RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_STRUCT_REMISE") = "''" Then

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & "'1', "

                Else

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_STRUCT_REMISE") & ", "

                End If

                ' DOS_GEN_SOLDE is always -1, whatever the source holds. For DOS_SUPPRIMER, VB
                ' string concatenation turns the Boolean False into the text False, so the
                ' statement carries that bare word as the value. Count after this piece: 28
                ' values, ending with DOS_IBAN.
                lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & "-1, " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_SOLDE_INI") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_SOLDE_DEVISE_INI") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NUM_PREM_RLV") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NUM_DERN_RLV") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_DATE_DERN_RLV") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_SOLDE_DERN_RLV") & ", " _
                                                                      & False & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_BIC") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CODEPAYS") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_IBAN") & ", "

                ' The six DOS_FRAIS_ columns are copied only when DOS_FRAIS_INTITULE is non-empty.
                ' Otherwise all six are replaced, so any frais values on a row without an intitule
                ' are dropped.
                If RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_INTITULE") <> "''" Then

                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_INTITULE") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_DEVISE") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_CODE_PAYS") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_NBDECIMALE") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_IBAN") & ", " _
                                                                          & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_FRAIS_TYPE") & ", "

                Else

                    ' Six defaults matching the six DOS_FRAIS_ columns in order: only
                    ' DOS_FRAIS_NBDECIMALE gets a value, an unquoted 2, and the rest are NULL.
                    lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & "NULL, NULL, NULL, 2, NULL, NULL, "

                End If

                ' The last two values close the statement, bringing the total to 36 values for 36
                ' columns.
                lstrSQLInsert(lIntIndice) = lstrSQLInsert(lIntIndice) & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_MONTANT_DECOUVERT") & ", " _
                                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_ACC_DATE") & " " _
                                                                      & ");"

            Next

            ' Same all-rows check as for SOCIETE, counted against the DOMICILIATION_SOCIETE rows
            ' still held in the shared field.
            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtDOM_SOCIETE2) <> objTableRecupDonnees.Rows.Count Then

                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Copies NO_EMETTEUR, three columns per row, unchanged. It follows the same read, empty-table
    ''' and count rules as AjouterSociete.
    ''' </summary>
    Private Function AjouterApplication() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM NO_EMETTEUR;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        If objTableRecupDonnees Is Nothing Then

            Return False

        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                ' DOS_CODE, APPL_CODE and DOS_EMETTEUR are passed through as returned, in the same
                ' order as the column list.
                lstrSQLInsert(lIntIndice) = "INSERT INTO NO_EMETTEUR " _
                                            & "( " _
                                                      & "DOS_CODE, " _
                                                      & "APPL_CODE, " _
                                                      & "DOS_EMETTEUR " _
                                             & ") VALUES ( " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CODE") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "APPL_CODE") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_EMETTEUR") & " " _
                                             & ");"

            Next

            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtNO_EMETTEUR2) <> objTableRecupDonnees.Rows.Count Then

                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Copies CONTACT's six columns unchanged from each row. It fails if the read returns Nothing
    ''' or if the batch count differs from the number of rows read.
    ''' </summary>
    Private Function AjouterContact() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM CONTACT;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        If objTableRecupDonnees Is Nothing Then

            Return False

        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Nothing is defaulted here, so an empty source value is inserted as whatever
                ' literal RecupererDonneesLigne returned for it.
                lstrSQLInsert(lIntIndice) = "INSERT INTO CONTACT " _
                                            & "( " _
                                                      & "ID_CONTACT, " _
                                                      & "CTC_NOM, " _
                                                      & "CTC_PRENOM, " _
                                                      & "CTC_TEL, " _
                                                      & "CTC_FAX, " _
                                                      & "CTC_EMAIL " _
                                             & ") VALUES ( " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "ID_CONTACT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "CTC_NOM") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "CTC_PRENOM") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "CTC_TEL") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "CTC_FAX") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "CTC_EMAIL") & " " _
                                             & ");"

            Next

            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtCONTACT2) <> objTableRecupDonnees.Rows.Count Then

                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Copies COMPTE_COFACE's four columns, including MDP and DATE_SYNCHRO, exactly as
    ''' RecupererDonneesLigne returns them. Its count box on the form is the one named
    ''' txtCOMPTE_TURBORATING2.
    ''' </summary>
    Private Function AjouterCompteCoface() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM COMPTE_COFACE;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        If objTableRecupDonnees Is Nothing Then

            Return False

        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                lstrSQLInsert(lIntIndice) = "INSERT INTO COMPTE_COFACE " _
                                            & "( " _
                                                      & "ID_COFACE, " _
                                                      & "LOGIN, " _
                                                      & "MDP, " _
                                                      & "DATE_SYNCHRO " _
                                             & ") VALUES ( " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "ID_COFACE") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "LOGIN") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "MDP") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DATE_SYNCHRO") & " " _
                                             & ");"

            Next

            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtCOMPTE_TURBORATING2) <> objTableRecupDonnees.Rows.Count Then

                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Copies COMPTE_RFT's eight columns unchanged, under the same return rules as the other
    ''' Ajouter functions.
    ''' </summary>
    Private Function AjouterCompteRFT() As Boolean

        Dim strSQL As String
        Dim lstrSQLInsert() As String
        Dim lIntIndice As Integer

        strSQL = "SELECT * FROM COMPTE_RFT;"

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSQL, "SE_SOC1")

        If objTableRecupDonnees Is Nothing Then

            Return False


        End If

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ReDim lstrSQLInsert(0 To objTableRecupDonnees.Rows.Count - 1)

            lIntIndice = 0

            For lIntIndice = 0 To objTableRecupDonnees.Rows.Count - 1

                ' Column list and value list run in the same order, DOS_CODE first and
                ' DOS_TYPE_RFT last.
                lstrSQLInsert(lIntIndice) = "INSERT INTO COMPTE_RFT " _
                                            & "( " _
                                                      & "DOS_CODE, " _
                                                      & "DOS_BANQUE_RFT, " _
                                                      & "DOS_BIC_RFT, " _
                                                      & "DOS_CODEPAYS_RFT, " _
                                                      & "DOS_DEVISE_RFT, " _
                                                      & "DOS_NBDECIMALE_RFT, " _
                                                      & "DOS_IBAN_RFT, " _
                                                      & "DOS_TYPE_RFT " _
                                             & ") VALUES ( " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CODE") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_BANQUE_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_BIC_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_CODEPAYS_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_DEVISE_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_NBDECIMALE_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_IBAN_RFT") & ", " _
                                                      & RecupererDonneesLigne(objTableRecupDonnees, lIntIndice, "DOS_TYPE_RFT") & " " _
                                             & ");"

            Next

            ' A count mismatch fails only this table. Rows of tables copied earlier by
            ' ConvertirSocieteSE2005 are not undone by anything in this module.
            If ExecuterTransaction(lstrSQLInsert, "SE_SOC2", frmFormConversionSE.txtDOM_SOCIETE_RFT2) <> objTableRecupDonnees.Rows.Count Then


                Return False

            End If

        End If

        Return True

    End Function


    ''' <summary>
    ''' Runs the six copies in a fixed order and returns False at the first failure, so later tables
    ''' are not attempted. Tables already copied stay written, because nothing here removes them. It
    ''' returns True only after all six succeed.
    ''' </summary>
    Public Function ConvertirSocieteSE2005() As Boolean

        Dim NBENREG As Integer = 0

        ' Header message shown once before the per-table steps; each step then posts its own
        ' message with the same -1 argument.
        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE...", -1)

        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : SOCIETE", -1)
        ' Each step prepares its pair of count boxes before copying. The box ending in 1 is filled
        ' from the named table on "SE_SOC1", and the box ending in 2 is reset with 0. The Ajouter
        ' function later hands that second box to ExecuterTransaction.
        frmFormConversionSE.MajNombreEnregistrements("SOCIETE", "SE_SOC1", frmFormConversionSE.txtSOCIETE1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtSOCIETE2, 0)

        ' On failure the module result is posted with False as the last argument, and the
        ' conversion stops here.
        If AjouterSociete() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        ' The DOMICILIATION_SOCIETE step runs only after SOCIETE has succeeded.
        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : DOMICILIATION_SOCIETE", -1)
        frmFormConversionSE.MajNombreEnregistrements("DOMICILIATION_SOCIETE", "SE_SOC1", frmFormConversionSE.txtDOM_SOCIETE1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtDOM_SOCIETE2, 0)

        If AjouterCompte() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        ' COMPTE_RFT is copied between DOMICILIATION_SOCIETE and NO_EMETTEUR. Moving a step
        ' changes which tables are skipped when an earlier one fails.
        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : COMPTE_RFT", -1)
        frmFormConversionSE.MajNombreEnregistrements("COMPTE_RFT", "SE_SOC1", frmFormConversionSE.txtDOM_SOCIETE_RFT1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtDOM_SOCIETE_RFT2, 0)

        If AjouterCompteRFT() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : NO_EMETTEUR", -1)
        frmFormConversionSE.MajNombreEnregistrements("NO_EMETTEUR", "SE_SOC1", frmFormConversionSE.txtNO_EMETTEUR1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtNO_EMETTEUR2, 0)

        ' NO_EMETTEUR is attempted only after SOCIETE and both account tables have succeeded.
        If AjouterApplication() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : CONTACT", -1)
        frmFormConversionSE.MajNombreEnregistrements("CONTACT", "SE_SOC1", frmFormConversionSE.txtCONTACT1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtCONTACT2, 0)

        If AjouterContact() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        ' COMPTE_COFACE is the last step, and its boxes are the txtCOMPTE_TURBORATING pair.
        frmFormConversionSE.MajProgressBar("Conversion de la base SOCIETE : COMPTE_COFACE", -1)
        frmFormConversionSE.MajNombreEnregistrements("COMPTE_COFACE", "SE_SOC1", frmFormConversionSE.txtCOMPTE_TURBORATING1)
        frmFormConversionSE.MajNombreEnregistrements(frmFormConversionSE.txtCOMPTE_TURBORATING2, 0)

        If AjouterCompteCoface() = False Then

            frmFormConversionSE.MajResultatModule("SE_SOC1", True, False)

            Return False

        End If

        ' Reached only when all six Ajouter functions returned True. This is the only call here
        ' that posts True as the last argument to MajResultatModule.
        frmFormConversionSE.MajResultatModule("SE_SOC1", True, True)

        Return True

    End Function

End Module
