' Copies the PORTEFEUILLE data from the GEE_PORT1 connection into GEE_PORT2, one table at a time,
' and reports progress and results through frmFormConversionGEE. ConvertirPortefeuilleGEE runs
' five private Ajouter functions in a fixed order. Each one reads all source rows into the shared
' objTableRecupDonnees, builds one INSERT string per row, and passes the whole array to
' ExecuterTransaction. A step succeeds only when the count it returns matches the number of rows
' read. CLIENT must run first because the SOCIETE_CLIENT, DOMICILIATION_CLIENT and EFFET steps
' look up each client's new ID_CLIENT in the GEE_PORT2 CLIENT table by CLI_CODE, keeping the
' latest lookup in the shared objTableMajDonnees.
Imports DevExpress.XtraEditors

Module ConvPortefeuilleGEE
    ''' <summary>
    ''' Holds the source rows of the table being converted. All five Ajouter functions share it, and
    ''' each resets and reloads it, so only one table's rows are held at a time.
    ''' </summary>
    Dim objTableRecupDonnees As New DataTable
    ''' <summary>
    ''' Holds the result of the latest ID_CLIENT lookup in GEE_PORT2. It stays set between loop
    ''' iterations, so a row whose CLI_CODE equals the previous row's reuses its first row without a
    ''' new query.
    ''' </summary>
    Dim objTableMajDonnees As New DataTable

    ''' <summary>
    ''' Convertit la base PORTEFEUILLE de GEE.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Public Function ConvertirPortefeuilleGEE() As Boolean
        ' The conversion runs only when entry 2 of gstrPresenceBasesIniGEE is true. Otherwise the
        ' module is reported with both flags False and the function still returns True, so the
        ' caller is not stopped.
        If gstrPresenceBasesIniGEE(2) Then

            ' CONVERSION DE LA BASE PORTEFEUILLE
            Dim lngNbEnregs As Integer = 0
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE...", -1)

            ' conversion de la table CLIENT
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE : CLIENT", -1)
            ' Every step follows the same pattern: show the table name, show the source row count
            ' read from GEE_PORT1 in the first text box, reset the second box to 0, then run the
            ' copy, which later passes that second box to ExecuterTransaction.
            frmFormConversionGEE.MajNombreEnregistrements("CLIENT", "GEE_PORT1", frmFormConversionGEE.txtCLIENT1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtCLIENT2, 0)
            ' On failure the module is flagged as failed and the later tables are never attempted.
            ' This function does not remove rows that earlier steps already wrote to GEE_PORT2.
            If Not AjouterClient() Then
                frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, False)
                Return False
            End If

            ' conversion de la table SOCIETE_CLIENT
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE : SOCIETE_CLIENT", -1)
            frmFormConversionGEE.MajNombreEnregistrements("SOCIETE_CLIENT", "GEE_PORT1", frmFormConversionGEE.txtSOC_CLIENT1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtSOC_CLIENT2, 0)
            ' This must run after AjouterClient, because its ID_CLIENT lookups read the CLIENT
            ' rows that step wrote to GEE_PORT2.
            If Not AjouterSocieteClient() Then
                frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, False)
                Return False
            End If

            ' conversion de la table DOMICILIATION_CLIENT
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE : DOMICILIATION_CLIENT", -1)
            frmFormConversionGEE.MajNombreEnregistrements("DOMICILIATION_CLIENT", "GEE_PORT1", frmFormConversionGEE.txtDOM_CLIENT1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtDOM_CLIENT2, 0)
            If Not AjouterDomiciliationClient() Then
                frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, False)
                Return False
            End If

            ' conversion de la table REMISE_EFFET
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE : REMISE_EFFET", -1)
            frmFormConversionGEE.MajNombreEnregistrements("REMISE_EFFET", "GEE_PORT1", frmFormConversionGEE.txtREMISE_EFFET1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtREMISE_EFFET2, 0)
            ' REMISE_EFFET needs no client lookup. It runs just before EFFET, whose rows carry a
            ' REE_NUM.
            If Not AjouterRemiseEffet() Then
                frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, False)
                Return False
            End If

            ' conversion de la table EFFET
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE : EFFET", -1)
            frmFormConversionGEE.MajNombreEnregistrements("EFFET", "GEE_PORT1", frmFormConversionGEE.txtEFFET1)
            frmFormConversionGEE.MajNombreEnregistrements(frmFormConversionGEE.txtEFFET2, 0)
            ' EFFET runs last. It depends on the CLIENT lookup just like the other client-linked
            ' tables.
            If Not AjouterEffet() Then
                frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, False)
                Return False
            End If

            ' This is reached only when all five steps returned True.
            frmFormConversionGEE.MajResultatModule("GEE_PORT1", True, True)

        Else
            ' This path passes 6 rather than -1 to the progress bar and reports the module with
            ' both flags False, without touching any table.
            frmFormConversionGEE.MajProgressBar("Conversion de la base PORTEFEUILLE...", 6)
            frmFormConversionGEE.MajResultatModule("GEE_PORT1", False, False)

        End If

        Return True
    End Function

    ''' <summary>
    ''' Ajoute les enregistrements de la table CLIENT.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Private Function AjouterClient() As Boolean
        ' Each CLIENT row becomes one INSERT of the same nine columns. RecupererDonneesLigne
        ' values are joined with no quotes added, so that helper must return ready SQL literals;
        ' AjouterEffet compares its output against NULL and ''.
        Dim strSelect As String = "SELECT * FROM CLIENT ORDER BY CLI_CODE;"
        Dim i As Integer ' index du tableau des requêtes

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSelect, "GEE_PORT1")
        ' A Nothing result from the source read counts as failure. An empty table, checked next,
        ' counts as success with nothing inserted.
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' déclaration d'un tableau de string
            Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
            i = 0

            ' construction du tableau de requêtes
            For i = 0 To objTableRecupDonnees.Rows.Count - 1
                ' The whole array is built before anything runs. ExecuterTransaction then executes
                ' it on GEE_PORT2, and the function returns True only if the returned count equals
                ' the source row count: 250 rows read and 250 counted gives True, while 249 gives
                ' False.
                strRequetes(i) = "INSERT INTO CLIENT ( " & _
                        "CLI_CODE, " & _
                        "CLI_RS, " & _
                        "CLI_AD1, " & _
                        "CLI_AD2, " & _
                        "CLI_CP, " & _
                        "CLI_VILLE, " & _
                        "CLI_TEL, " & _
                        "CLI_REFTIRE, " & _
                        "CLI_SIREN " & _
                        ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_RS") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_AD1") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_AD2") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CP") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_VILLE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_TEL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_REFTIRE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_SIREN") & " " & _
                        ");"
            Next i

            ' exécution des requêtes
            Return (ExecuterTransaction(strRequetes, "GEE_PORT2", frmFormConversionGEE.txtCLIENT2) = objTableRecupDonnees.Rows.Count)
        End If

        ' This is reached only for an empty source table, where having nothing to insert counts as
        ' success.
        Return True
    End Function

    ''' <summary>
    ''' Ajoute les enregistrements de la table SOCIETE_CLIENT.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Private Function AjouterSocieteClient() As Boolean
        ' Ordering by CLI_CODE puts rows of the same client next to each other. This lets the loop
        ' below query each client's new ID once per run of equal codes instead of once per row.
        Dim strSelect As String = "SELECT * FROM SOCIETE_CLIENT ORDER BY CLI_CODE;"
        Dim i As Integer ' index du tableau des requêtes
        Dim lngNvIdClient As Integer
        Dim strSelectId As String = ""
        ' Holds the CLI_CODE literal of the last successful lookup. It starts empty, so the first
        ' row with a non-empty code literal triggers a query.
        Dim strSelectIdPrec As String = ""

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSelect, "GEE_PORT1")
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' déclaration d'un tableau de string
            Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
            i = 0

            ' construction du tableau de requêtes
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' récupération du nouvel ID du client dans PORTEFEUILLE_2
                If strSelectIdPrec <> RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") Then
                    ' instruction de récupération de l'ID client
                    strSelectId = "SELECT ID_CLIENT FROM CLIENT WHERE CLI_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") & ";"

                    ' récupération de l'ID
                    objTableMajDonnees = Nothing
                    ' The lookup targets GEE_PORT2, the destination, so it finds the CLIENT rows
                    ' that AjouterClient wrote earlier in this chain.
                    objTableMajDonnees = RecupererDonneesBase(strSelectId, "GEE_PORT2")
                End If

                ' en cas d'erreur
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                    Dim msg As String
                    ' Each Lf and Cr pair puts blank lines between the explanation and the failing
                    ' query text shown in the dialog.
                    msg = "Une erreur s'est produite lors de la récupération des informations de la base de données." & _
                            ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Erreur : Impossible de récupérer l'ID associé à un des clients à convertir." & _
                            ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Requête : " & strSelectId

                    ' AFFICHAGE DE L'ERREUR
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, msg, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Returning here leaves strRequetes unexecuted, so no SOCIETE_CLIENT row is
                    ' inserted, and the caller then flags the module as failed.
                    Return False

                Else
                    ' Takes ID_CLIENT from the first matching row, with an implicit conversion to
                    ' Integer. strSelectIdPrec is updated only after a successful lookup.
                    lngNvIdClient = objTableMajDonnees.Rows(0)("ID_CLIENT")
                    strSelectIdPrec = RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE")
                End If

                ' The new ID is wrapped in quotes, so it is sent as a text literal such as '42'
                ' rather than as a bare number.
                strRequetes(i) = "INSERT INTO SOCIETE_CLIENT ( " & _
                        "SOC_CODE, " & _
                        "ID_CLIENT " & _
                        ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & _
                        "'" & lngNvIdClient & "' " & _
                        ");"
            Next i

            ' exécution des requêtes
            Return (ExecuterTransaction(strRequetes, "GEE_PORT2", frmFormConversionGEE.txtSOC_CLIENT2) = objTableRecupDonnees.Rows.Count)
        End If

        ' An empty SOCIETE_CLIENT source succeeds without running any lookup.
        Return True
    End Function

    ''' <summary>
    ''' Ajoute les enregistrements de la table DOMICILIATION_CLIENT.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Private Function AjouterDomiciliationClient() As Boolean
        ' Uses the same lookup-and-cache pattern as AjouterSocieteClient. Here it builds
        ' seven-column rows in which the old CLI_CODE is replaced by the GEE_PORT2 ID_CLIENT.
        Dim strSelect As String = "SELECT * FROM DOMICILIATION_CLIENT ORDER BY CLI_CODE;"
        Dim i As Integer ' index du tableau des requêtes
        Dim lngNvIdClient As Integer
        Dim strSelectId As String = ""
        Dim strSelectIdPrec As String = ""

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSelect, "GEE_PORT1")
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' déclaration d'un tableau de string
            Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
            i = 0

            ' construction du tableau de requêtes
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' récupération du nouvel ID du client dans PORTEFEUILLE_2
                If strSelectIdPrec <> RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") Then
                    ' instruction de récupération de l'ID client
                    strSelectId = "SELECT ID_CLIENT FROM CLIENT WHERE CLI_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") & ";"

                    ' récupération de l'ID
                    objTableMajDonnees = Nothing
                    ' Queried once per run of equal CLI_CODE values, as in AjouterSocieteClient.
                    objTableMajDonnees = RecupererDonneesBase(strSelectId, "GEE_PORT2")
                End If

                ' en cas d'erreur
                If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                    Dim msg As String
                    msg = "Une erreur s'est produite lors de la récupération des informations de la base de données." & _
                            ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Erreur : Impossible de récupérer l'ID associé à un des clients à convertir." & _
                            ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                            "Requête : " & strSelectId

                    ' AFFICHAGE DE L'ERREUR
                    XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, msg, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Aborting here writes no DOMICILIATION_CLIENT row, but the CLIENT and
                    ' SOCIETE_CLIENT rows already inserted by the earlier steps remain.
                    Return False

                Else
                    lngNvIdClient = objTableMajDonnees.Rows(0)("ID_CLIENT")
                    strSelectIdPrec = RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE")
                End If

                ' DOC_CODE and the bank fields are copied as returned by RecupererDonneesLigne.
                ' Only ID_CLIENT is rewritten, quoted in the same way as in SOCIETE_CLIENT.
                strRequetes(i) = "INSERT INTO DOMICILIATION_CLIENT ( " & _
                        "DOC_CODE, " & _
                        "ID_CLIENT, " & _
                        "DOC_CB, " & _
                        "DOC_CG, " & _
                        "DOC_COMPTE, " & _
                        "DOC_CLERIB, " & _
                        "DOC_AGENCE " & _
                        ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_CODE") & ", " & _
                        "'" & lngNvIdClient & "', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_CB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_CG") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_COMPTE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_CLERIB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_AGENCE") & _
                        ");"
            Next i

            ' exécution des requêtes
            Return (ExecuterTransaction(strRequetes, "GEE_PORT2", frmFormConversionGEE.txtDOM_CLIENT2) = objTableRecupDonnees.Rows.Count)
        End If

        ' An empty source succeeds with nothing inserted.
        Return True
    End Function

    ''' <summary>
    ''' Ajoute les enregistrements de la table REMISE_EFFET.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Private Function AjouterRemiseEffet() As Boolean
        ' There is no ORDER BY and no lookup here: each row is copied straight across, in whatever
        ' order GEE_PORT1 returns them.
        Dim strSelect As String = "SELECT * FROM REMISE_EFFET;"
        Dim i As Integer ' index du tableau des requêtes

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSelect, "GEE_PORT1")
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' déclaration d'un tableau de string
            Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
            i = 0

            ' construction du tableau de requêtes
            For i = 0 To objTableRecupDonnees.Rows.Count - 1
                ' Writes seventeen target columns. TYC_CODE is always the literal '0' and no
                ' source TYC_CODE column is read; the other sixteen values come from the source
                ' row.
                strRequetes(i) = "INSERT INTO REMISE_EFFET ( " & _
                        "REE_NUM, " & _
                        "TYR_CODE, " & _
                        "TYC_CODE, " & _
                        "DOS_CODE, " & _
                        "REE_CREATION, " & _
                        "REE_DATE, " & _
                        "REE_DATEVAL, " & _
                        "REE_CB, " & _
                        "REE_CG, " & _
                        "REE_COMPTE, " & _
                        "REE_CLERIB, " & _
                        "REE_AGENCE, " & _
                        "REE_BANQUE, " & _
                        "REE_SIEGE, " & _
                        "REE_IBAN1, " & _
                        "REE_IBAN2, " & _
                        "REE_REFERENCE " & _
                        ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_NUM") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "TYR_CODE") & ", " & _
                        "'0', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "DOS_CODE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_CREATION") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_DATE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_DATEVAL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_CB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_CG") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_COMPTE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_CLERIB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_AGENCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_BANQUE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_SIEGE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_IBAN1") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_IBAN2") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_REFERENCE") & " " & _
                        ");"
            Next i

            ' exécution des requêtes
            Return (ExecuterTransaction(strRequetes, "GEE_PORT2", frmFormConversionGEE.txtREMISE_EFFET2) = objTableRecupDonnees.Rows.Count)
        End If

        ' An empty REMISE_EFFET source succeeds with nothing inserted.
        Return True
    End Function

    ''' <summary>
    ''' Ajoute les enregistrements de la table EFFET.
    ''' </summary>
    ''' <returns>True si la conversion est réussie, False dans le cas contraire.</returns>
    Private Function AjouterEffet() As Boolean
        ' Sorted by CLI_CODE so the lookup cache works as in the other client-linked tables.
        ' Effects with no client are handled separately inside the loop.
        Dim strSelect As String = "SELECT * FROM EFFET ORDER BY CLI_CODE;"
        Dim i As Integer ' index du tableau des requêtes
        Dim lngNvIdClient As Integer
        ' This is the value written to DOC_CODE: the source DOC_CODE for client effects, or the
        ' literal '0' for direct effects.
        Dim strNvIdDoc As String
        Dim strSelectId As String = ""
        Dim strSelectIdPrec As String = ""

        objTableRecupDonnees = Nothing
        objTableRecupDonnees = RecupererDonneesBase(strSelect, "GEE_PORT1")
        If objTableRecupDonnees Is Nothing Then Return False

        If objTableRecupDonnees.Rows.Count <> 0 Then

            ' déclaration d'un tableau de string
            Dim strRequetes(objTableRecupDonnees.Rows.Count - 1) As String
            i = 0

            ' construction du tableau de requêtes
            For i = 0 To objTableRecupDonnees.Rows.Count - 1

                ' écriture par défaut des données des effets directs
                If (RecupererDonneesLigne(objTableRecupDonnees, i, "REE_NUM") <> "NULL" AndAlso RecupererDonneesLigne(objTableRecupDonnees, i, "REE_NUM") <> "''") AndAlso _
                        (RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") = "NULL" Or RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") = "''") Then
                    ' Direct-effect case: a row with a REE_NUM (neither NULL nor '') but no
                    ' CLI_CODE (NULL or '') gets ID_CLIENT 0 and DOC_CODE '0' without any lookup.
                    ' A row missing both REE_NUM and CLI_CODE does not match here and takes the
                    ' lookup path.
                    lngNvIdClient = 0
                    strNvIdDoc = "'0'"
                    ' Clearing the previous code forces a fresh lookup for the next client row. As
                    ' a result, a cached result is never carried past a direct-effect row.
                    strSelectIdPrec = ""

                Else

                    ' récupération du nouvel ID du client dans PORTEFEUILLE_2
                    If strSelectIdPrec <> RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") Then
                        ' instruction de récupération de l'ID client
                        strSelectId = "SELECT ID_CLIENT FROM CLIENT WHERE CLI_CODE = " & RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") & ";"

                        ' récupération de l'ID
                        objTableMajDonnees = Nothing
                        ' Uses the same per-code caching as AjouterSocieteClient; only the error
                        ' text below refers to effects instead of clients.
                        objTableMajDonnees = RecupererDonneesBase(strSelectId, "GEE_PORT2")
                    End If

                    ' en cas d'erreur
                    If objTableMajDonnees Is Nothing OrElse objTableMajDonnees.Rows.Count = 0 Then
                        ' A failure here aborts EFFET only. By this point CLIENT, SOCIETE_CLIENT,
                        ' DOMICILIATION_CLIENT and REMISE_EFFET have already been executed by the
                        ' caller.
                        Dim msg As String
                        msg = "Une erreur s'est produite lors de la récupération des informations de la base de données." & _
                                ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                                "Erreur : Impossible de récupérer l'ID client associé à un des effets à convertir." & _
                                ControlChars.Lf & ControlChars.Cr & ControlChars.Lf & ControlChars.Cr & _
                                "Requête : " & strSelectId

                        ' AFFICHAGE DE L'ERREUR
                        XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, msg, "Erreur lors de la conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False

                    Else
                        lngNvIdClient = objTableMajDonnees.Rows(0)("ID_CLIENT")
                        ' DOC_CODE is read from every row, while the client ID is reused for as
                        ' long as CLI_CODE stays the same.
                        strNvIdDoc = RecupererDonneesLigne(objTableRecupDonnees, i, "DOC_CODE")
                        strSelectIdPrec = RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE")
                    End If
                End If

                ' Both the old CLI_CODE and the new ID_CLIENT are written, the ID quoted as text.
                ' For a direct effect this gives CLI_CODE as NULL or '' with ID_CLIENT '0'. There
                ' are twenty-six columns, matched one-to-one by the values below.
                strRequetes(i) = "INSERT INTO EFFET ( " & _
                        "EFF_NUM, " & _
                        "SOC_CODE, " & _
                        "REE_NUM, " & _
                        "DOC_CODE, " & _
                        "CLI_CODE, " & _
                        "ID_CLIENT, " & _
                        "EFF_MONTANT, " & _
                        "EFF_MONNAIE, " & _
                        "EFF_ECHEANCE, " & _
                        "EFF_CREATION, " & _
                        "EFF_ACCEPT, " & _
                        "EFF_REFTIRE, " & _
                        "EFF_REFTIREUR, " & _
                        "EFF_CATEGORIE, " & _
                        "EFF_RS, " & _
                        "EFF_AD1, " & _
                        "EFF_AD2, " & _
                        "EFF_CP, " & _
                        "EFF_VILLE, " & _
                        "EFF_TEL, " & _
                        "EFF_CB, " & _
                        "EFF_CG, " & _
                        "EFF_COMPTE, " & _
                        "EFF_CLERIB, " & _
                        "EFF_AGENCE, " & _
                        "EFF_SIREN " & _
                        ") VALUES ( " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_NUM") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "SOC_CODE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "REE_NUM") & ", " & _
                        strNvIdDoc & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "CLI_CODE") & ", " & _
                        "'" & lngNvIdClient & "', " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_MONTANT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_MONNAIE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_ECHEANCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CREATION") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_ACCEPT") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_REFTIRE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_REFTIREUR") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CATEGORIE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_RS") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_AD1") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_AD2") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CP") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_VILLE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_TEL") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CG") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_COMPTE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_CLERIB") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_AGENCE") & ", " & _
                        RecupererDonneesLigne(objTableRecupDonnees, i, "EFF_SIREN") & " " & _
                        ");"
            Next i

            ' exécution des requêtes
            Return (ExecuterTransaction(strRequetes, "GEE_PORT2", frmFormConversionGEE.txtEFFET2) = objTableRecupDonnees.Rows.Count)
        End If

        ' An empty EFFET source succeeds with nothing inserted, as for the other tables.
        Return True
    End Function
End Module
