' Imports SEPA direct-debit mandates from buffered import records into the MANDAT table, and
' prepares the state that this import depends on. getListeICSSocieteEnCours fills
' gListeICSSocieteEnCours with the company's creditor identifiers for the current module. For a
' non-CSV source it also creates missing emitter accounts through creerCompteEmetteurSDD, and both
' integration functions then reject any record whose ICS is not in that list. Each integration
' function walks Liste_Enregistrements, skips mandates already stored for the same reference and
' ICS, resolves the recipient through RecupIdDest and its DOD_CODE, builds an INSERT, enforces the
' mandate limit and records the new ID in gListeMandatsAvecId, which getIdMandats reloads from the
' database. The two functions differ in how they locate fields: one by header names, the other
' mostly by offsets from the record's end.
Imports System.Data.OleDb
Imports TurboDLL
Imports System.IO
Imports TurboDLL.SDD

Partial Public Module import_SDD

    ''' <summary>
    ''' Inserts one MANDAT row for each valid record that is not yet stored, finding every field by
    ''' its name in gstrChampsFichierRem. Returns True once all records are processed. The first
    ''' exception stops the loop, stores the function name and message in strMessageErreur and
    ''' returns False, so records after a failing one are not imported.
    ''' </summary>
    Private Function Integre_Donnees_Mandat_Prelevements(ByVal strTypeImportPP As String, ByVal strDonneesEnregistrement() As String, ByRef intEnrMandatsCrees As Int32, ByVal objConnImp As OleDbConnection, ByRef strMessageErreur As String) As Boolean
        Try

            Dim strParamsMandatToutes() As String = Nothing
            Dim intIndexParam As Int32 = 0

            ' Array.IndexOf returns -1 for a header name that gstrChampsFichierRem lacks; indexing
            ' a record with -1 then throws, and the Catch turns that into a False result.
            Dim intPosMandat_Ref As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_REF")
            Dim intPosMandatType As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_TYPE")
            Dim intPosMandatDateSign As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_DATE_SIGN")

            Dim intPosMandatDemat As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_DEMAT")
            Dim intPosMandatFirst As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_FIRST")
            Dim intPosMandatLastDateUse As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_LAST_DATE_USE")
            Dim intPosMandatTermine As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_TERMINE")
            Dim intPosEtatMandat As Int32 = Array.IndexOf(gstrChampsFichierRem, "ETAT_MANDAT")
            Dim intPosMigration As Int32 = Array.IndexOf(gstrChampsFichierRem, "MIGRATION")
            Dim intPosMigration_effectuee As Int32 = Array.IndexOf(gstrChampsFichierRem, "MIGRATION_EFFECTUEE")
            Dim intPosMandat_ICS As Int32 = Array.IndexOf(gstrChampsFichierRem, "MANDAT_ICS")

            ' Publishes the reference column position through index_reference_mandat, a
            ' module-level value shared with other import code.
            index_reference_mandat = intPosMandat_Ref

            For Each strEnregistrement In Liste_Enregistrements
                ' Records are separated by semicolons; the split result replaces whatever array
                ' the caller passed in strDonneesEnregistrement.
                strDonneesEnregistrement = strEnregistrement.Split(";")

                Dim blnEnrValide As Boolean = True
                ' A record shorter than gstrChampsBase is skipped without a report. The ICS test
                ' runs only after the length test, so the ICS lookup is reached only for records
                ' with at least that many fields.
                If strDonneesEnregistrement.Length < gstrChampsBase.Length Then
                    blnEnrValide = False
                ElseIf Not gListeICSSocieteEnCours.Contains(strDonneesEnregistrement(intPosMandat_ICS)) Then
                    General.addInformationRapport("L'ICS " + strDonneesEnregistrement(intPosMandat_ICS) + " n'a pas été trouvé dans la société " + gstrNomSocieteImport + "|" + "Le mandat n'a pas été inséré")
                    blnEnrValide = False
                End If

                If blnEnrValide Then
                    ' A mandate counts as present only when both its reference and its ICS match,
                    ' so the same reference under another ICS is inserted. Single quotes are
                    ' doubled to keep them inside the SQL literals.
                    Dim strsql_existe_deja As String = "SELECT MANDAT_REF FROM MANDAT WHERE MANDAT_REF = '" & Replace(strDonneesEnregistrement(intPosMandat_Ref), "'", "''") & "'" & " AND MANDAT_ICS = '" & Replace(strDonneesEnregistrement(intPosMandat_ICS), "'", "''") & "'"
                    Dim rsmandat As DataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strsql_existe_deja, "MANDAT", objConnImp)

                    Dim dttmandat As New List(Of String)
                    ' Insertion happens only when the returned table has no rows, that is, when no
                    ' matching mandate exists.
                    For Each dtt As DataTable In rsmandat.Tables

                        If dtt.Rows.Count <= 0 Then

                            Dim val_soc_code As String = Nothing
                            Dim val_mand_ref As String = Nothing
                            Dim val_type_mandat As String = Nothing
                            Dim val_dod_date_ouv As String = Nothing
                            Dim val_mand_data_soc As String = Nothing
                            Dim val_mand_data_simple As String = Nothing
                            Dim val_dod_code As String = Nothing
                            Dim val_std_sig As String = Nothing
                            Dim val_etat_mandat As String = Nothing
                            Dim val_num_migration As String = Nothing
                            Dim val_num_migration_effectuee As String = Nothing
                            Dim val_mandat_ics As String = Nothing
                            Dim val_dod_date_ferm As String = Nothing

                            val_soc_code = gstrNumSocImp
                            val_mand_ref = strDonneesEnregistrement(intPosMandat_Ref)
                            ' The mandate type comes from ETAT_MANDAT, not from the MANDAT_TYPE
                            ' column: OOFF gives Ponctuel, and any other state, including an empty
                            ' one, gives Récurrent.
                            If strDonneesEnregistrement(intPosEtatMandat) = "OOFF" Then
                                val_type_mandat = "Ponctuel"
                            Else
                                val_type_mandat = "Récurrent"
                            End If
                            ' Surrounding # characters are stripped so that FormaterDateFromString
                            ' can add its own; a date that still contains an inner # makes that
                            ' call throw.
                            val_dod_date_ouv = strDonneesEnregistrement(intPosMandatDateSign).Trim("#"c)
                            val_mand_data_soc = strDonneesEnregistrement(intPosMandatDemat)
                            val_mand_data_simple = strDonneesEnregistrement(intPosMandatFirst)
                            val_dod_date_ferm = strDonneesEnregistrement(intPosMandatLastDateUse).Trim("#"c)


                            ' RecupIdDest returns -1 when no recipient matches, and the record is
                            ' then skipped with no report.
                            Dim lastIndexID As Integer = RecupIdDest(strDonneesEnregistrement, objConnImp)
                            If lastIndexID <> -1 Then
                                strsql_existe_deja = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE FROM DOMICILIATION_DESTINATAIRE " & _
                           " LEFT JOIN DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                           " WHERE DESTINATAIRE.ID_DEST = " & lastIndexID & ""
                                ' Takes the first DOD_CODE among the recipient's domiciliations.
                                ' If the recipient has none, Rows(0) throws and the whole import
                                ' stops with False.
                                val_dod_code = Fonctions_gestion_bdd.Recup_Donnees_Base(strsql_existe_deja, "DESTINATAIRE", objConnImp).Tables(0).Rows(0).Item("DOD_CODE")

                                ' MANDAT_TERMINE is True only for the FNAL state; the string goes
                                ' into the SQL unquoted, as a boolean keyword.
                                If strDonneesEnregistrement(intPosEtatMandat) = "FNAL" Then
                                    val_std_sig = "True"
                                Else
                                    val_std_sig = "False"
                                End If

                                val_etat_mandat = strDonneesEnregistrement(intPosEtatMandat)
                                val_num_migration = strDonneesEnregistrement(intPosMigration)
                                val_num_migration_effectuee = strDonneesEnregistrement(intPosMigration_effectuee)
                                val_mandat_ics = strDonneesEnregistrement(intPosMandat_ICS)


                                ' Empty DEMAT and FIRST values become the SQL keyword NULL, which
                                ' FormaterLitteralSql passes through unchanged.
                                If val_mand_data_soc = "" Then
                                    val_mand_data_soc = "NULL"
                                End If

                                If val_mand_data_simple = "" Then
                                    val_mand_data_simple = "NULL"
                                End If

                                ' Text values are quoted with their single quotes doubled.
                                ' SOC_CODE and DOD_CODE are inserted unquoted, so they must be
                                ' numeric. Dates, booleans and numbers go through the two
                                ' formatting helpers, which throw on unexpected input and so end
                                ' the import.
                                strsql_existe_deja = "INSERT INTO MANDAT ( " & _
                                        "SOC_CODE, " & _
                                        "MANDAT_REF, " & _
                                        "MANDAT_TYPE, " & _
                                        "MANDAT_DATE_SIGN, " & _
                                        "MANDAT_DEMAT, " & _
                                        "MANDAT_FIRST, " & _
                                        "DOD_CODE, " & _
                                        "MANDAT_TERMINE, " & _
                                        "ETAT_MANDAT, " & _
                                        "MIGRATION, " & _
                                        "MIGRATION_EFFECTUEE, " & _
                                        "MANDAT_ICS " & _
                                        ") " & _
                                        "VALUES (" & _
                                        val_soc_code & "," & _
                                        "'" & Replace(val_mand_ref, "'", "''") & "'," & _
                                        "'" & Replace(val_type_mandat, "'", "''") & "'," & _
                                        FormaterDateFromString(val_dod_date_ouv) & "," & _
                                        FormaterLitteralSql(val_mand_data_soc) & "," & _
                                        FormaterLitteralSql(val_mand_data_simple) & "," & _
                                        val_dod_code & "," & _
                                        val_std_sig & "," & _
                                        "'" & Replace(val_etat_mandat, "'", "''") & "'," & _
                                        FormaterLitteralSql(val_num_migration) & "," & _
                                        FormaterLitteralSql(val_num_migration_effectuee) & "," & _
                                        "'" & Replace(val_mandat_ics, "'", "''") & "'" & _
                                        ")"

                                'Insertion de mandat
                                Dim blnExisteDeja As Boolean = True

                                ' blnExisteDeja stays True unless an identical INSERT text is
                                ' already in strParamsMandatToutes, and the insert is attempted
                                ' only while it is True.
                                If strParamsMandatToutes IsNot Nothing AndAlso strParamsMandatToutes.Length <> 0 Then
                                    For j As Integer = 0 To strParamsMandatToutes.Length - 1
                                        If strParamsMandatToutes(j) = strsql_existe_deja Then
                                            blnExisteDeja = False
                                            Exit For
                                        End If
                                    Next
                                End If


                                If blnExisteDeja Then
                                    Dim nombremandatactuel As Integer = 0
                                    ' Counts every row in MANDAT, with no company filter, before
                                    ' each insert, so the limit also sees rows added earlier in
                                    ' this loop.
                                    nombremandatactuel = Integer.Parse(Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT count(id_mandat) as nombre FROM MANDAT", "MANDAT", objConnImp).Tables(0).Rows(0).Item("nombre").ToString())
                                    'verification de limitation
                                    Dim limite As Integer = General.GetLimiteMandat()

                                    ' A limit of zero or less means no limit. Example: with limite
                                    ' 100, a count of 99 allows the insert, while a count of 100
                                    ' skips it silently, with no error and no report.
                                    If limite <= 0 OrElse nombremandatactuel < limite Then
                                        Dim nbMandatsInsCabExt As Int32 = TurboDLL.BaseDeDonnees.ExecuterRequete(strsql_existe_deja, Nothing, False, objConnImp)
                                        ' @@IDENTITY is read on the same connection right after
                                        ' the INSERT, so it yields the ID_MANDAT just generated;
                                        ' another insert in between would change it.
                                        Dim rs As DataSet = Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT @@IDENTITY as last_index", "MANDAT", objConnImp)

                                        'Récupère ID_MANDAT
                                        Dim id_mandat As Integer = 0
                                        ' The last row wins; if no row comes back, id_mandat stays
                                        ' 0.
                                        For Each dt As DataRow In rs.Tables(0).Rows
                                            id_mandat = Integer.Parse(dt.Item(0).ToString())
                                        Next
                                        'Rempli tableau ref Mandat
                                        If Not gListeMandatsAvecId.ContainsKey(val_dod_code) Then gListeMandatsAvecId.Add(val_dod_code, id_mandat)
                                        'Validation
                                        If nbMandatsInsCabExt > 0 Then
                                            ' The line before maps DOD_CODE to the new ID only
                                            ' when the key is absent, so the first mandate seen
                                            ' for each DOD_CODE stays mapped. The global
                                            ' gIntMandatsCrees grows only when ExecuterRequete
                                            ' reports a positive count.
                                            gIntMandatsCrees += 1
                                        End If
                                    End If
                                    ' intIndexParam advances on every attempt, whether or not the
                                    ' limit let the insert run.
                                    intIndexParam = intIndexParam + 1

                                End If

                            End If
                        End If
                    Next

                End If
            Next

            ' Reached when every record was either inserted or skipped; skipped records do not
            ' change the result.
            Return True

        Catch ex As Exception
            strMessageErreur = "Fonction Integre_Donnees_Mandat_Prelevements" & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same flow as the name-based variant, but reads the reference, signature date,
    ''' sequence state and ICS at fixed offsets from the end of each record. Its ICS check uses
    ''' gstrChampsFichier rather than gstrChampsFichierRem. DEMAT, MIGRATION and MIGRATION_EFFECTUEE
    ''' are always written as False, and records rejected for their ICS are not reported.
    ''' </summary>
    Private Function Integre_Donnees_Mandat_Destinataires(ByVal strTypeImportPP As String, ByVal strDonneesEnregistrement() As String, ByRef intEnrMandatsCrees As Int32, ByVal objConnImp As OleDbConnection, ByRef strMessageErreur As String) As Boolean
        Try
            wLog("Début fonction intégration mandat")

            Dim strParamsMandatToutes() As String = Nothing
            Dim intIndexParam As Int32 = 0

            wLog("Balayage des lignes d'enregistrement backupées")
            'lecture des lignes du fichier
            For Each strEnregistrement In Liste_Enregistrements
                ' Later offsets are counted from the end of the record. Example: with 30 fields,
                ' the reference is index 19, the signature date 21, the recipient reference 24,
                ' the sequence state 26 and the ICS 29.
                strDonneesEnregistrement = strEnregistrement.Split(";")

                'contrôle de validité des données
                Dim blnEnrValide As Boolean = True
                ' Uses the same minimum length as the other variant; a record that fails the ICS
                ' check here is skipped without an entry in the report.
                If strDonneesEnregistrement.Length < gstrChampsBase.Length Then
                    blnEnrValide = False
                ElseIf Not gListeICSSocieteEnCours.Contains(strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "MANDAT_ICS"))) Then
                    blnEnrValide = False
                End If

                If blnEnrValide Then
                    'Récupération des Références de Mandat déjà saisis
                    wLog("Récupération des mandats existants")
                    ' The existence check uses the same end offsets as the INSERT: Length-11 for
                    ' the reference and Length-1 for the ICS.
                    Dim strsql_existe_deja As String = "SELECT MANDAT_REF FROM MANDAT WHERE MANDAT_REF = '" & Replace(strDonneesEnregistrement(strDonneesEnregistrement.Length - 11), "'", "''") & "'" & " AND MANDAT_ICS = '" & Replace(strDonneesEnregistrement(strDonneesEnregistrement.Length - 1), "'", "''") & "'"
                    Dim rsmandat As DataSet = Fonctions_gestion_bdd.Recup_Donnees_Base(strsql_existe_deja, "MANDAT", objConnImp)

                    Dim dttmandat As New List(Of String)

                    'Affectation des valeurs lues dans le fichier aux champs de la table Mandat
                    index_reference_mandat = 26

                    ' Column 26, just assigned to index_reference_mandat, equals the Length-11
                    ' reference offset only when a record has 37 fields. Insertion again runs only
                    ' when the lookup returned no rows.
                    For Each dtt As DataTable In rsmandat.Tables

                        If dtt.Rows.Count <= 0 Then

                            Dim val_soc_code As String = Nothing
                            Dim val_mand_ref As String = Nothing
                            Dim val_type_mandat As String = Nothing
                            Dim val_dod_date_ouv As String = Nothing
                            Dim val_mand_data_soc As String = Nothing
                            Dim val_mand_data_simple As String = Nothing
                            Dim val_dod_code As String = Nothing
                            Dim val_std_sig As String = Nothing
                            Dim val_etat_mandat As String = Nothing
                            Dim val_num_migration As String = Nothing
                            Dim val_num_migration_effectuee As String = Nothing
                            Dim val_mandat_ics As String = Nothing
                            Dim val_dod_reference As String = Nothing

                            wLog("Inscription des valeurs de mandat dans la création du nouveau mandat")
                            val_soc_code = gstrNumSocImp
                            val_mand_ref = strDonneesEnregistrement(strDonneesEnregistrement.Length - 11)

                            ' gstrReferenceMandatEnCours is set before the recipient lookups, so
                            ' it holds this record's reference even if a later step throws.
                            gstrReferenceMandatEnCours = val_mand_ref

                            ' Only the type is located by header name, in gstrChampsFichier; a
                            ' missing header gives index -1 and an exception.
                            val_type_mandat = strDonneesEnregistrement(Array.IndexOf(gstrChampsFichier, "MANDAT_TYPE")).Trim()
                            val_dod_date_ouv = strDonneesEnregistrement(strDonneesEnregistrement.Length - 9).Trim("#"c)
                            val_mand_data_soc = "False"
                            ' MANDAT_FIRST is True only when the sequence state at Length-4 is
                            ' FRST. The same field feeds MANDAT_TERMINE (FNAL) and ETAT_MANDAT
                            ' below.
                            If strDonneesEnregistrement(strDonneesEnregistrement.Length - 4) = "FRST" Then
                                val_mand_data_simple = "True"
                            Else
                                val_mand_data_simple = "False"
                            End If
                            val_dod_reference = strDonneesEnregistrement(strDonneesEnregistrement.Length - 6).Trim("#"c)

                            ' RecupIdDest reads fields 0 and 7 counted from the start of the
                            ' record, unlike the end offsets used here; a result of -1 skips the
                            ' record.
                            Dim lastIndexID As Integer = RecupIdDest(strDonneesEnregistrement, objConnImp)
                            If lastIndexID <> -1 Then
                                strsql_existe_deja = "SELECT DOMICILIATION_DESTINATAIRE.DOD_CODE FROM DOMICILIATION_DESTINATAIRE " & _
                            " LEFT JOIN DESTINATAIRE ON DESTINATAIRE.ID_DEST = DOMICILIATION_DESTINATAIRE.ID_DEST " & _
                            " WHERE DESTINATAIRE.ID_DEST = " & lastIndexID & ""
                                ' As in the other variant, a recipient without a domiciliation
                                ' makes Rows(0) throw, which ends the whole import with False.
                                val_dod_code = Fonctions_gestion_bdd.Recup_Donnees_Base(strsql_existe_deja, "DESTINATAIRE", objConnImp).Tables(0).Rows(0).Item("DOD_CODE")
                                If strDonneesEnregistrement(strDonneesEnregistrement.Length - 4) = "FNAL" Then
                                    val_std_sig = "True"
                                Else
                                    val_std_sig = "False"
                                End If

                                val_etat_mandat = strDonneesEnregistrement(strDonneesEnregistrement.Length - 4)
                                val_num_migration = "False"
                                val_num_migration_effectuee = "False"
                                val_mandat_ics = strDonneesEnregistrement(strDonneesEnregistrement.Length - 1)

                                ' Booleans are written as bare True or False keywords and do not
                                ' pass through FormaterLitteralSql; only the date goes through a
                                ' helper.
                                strsql_existe_deja = "INSERT INTO MANDAT ( " & _
                                        "SOC_CODE, " & _
                                        "MANDAT_REF, " & _
                                        "MANDAT_TYPE, " & _
                                        "MANDAT_DATE_SIGN, " & _
                                        "MANDAT_DEMAT, " & _
                                        "MANDAT_FIRST, " & _
                                        "DOD_CODE, " & _
                                        "MANDAT_TERMINE, " & _
                                        "ETAT_MANDAT, " & _
                                        "MIGRATION, " & _
                                        "MIGRATION_EFFECTUEE, " & _
                                        "MANDAT_ICS " & _
                                        ") " & _
                                        "VALUES (" & _
                                        val_soc_code & "," & _
                                        "'" & Replace(val_mand_ref, "'", "''") & "','" & _
                                        Replace(val_type_mandat, "'", "''") & "'," & _
                                        FormaterDateFromString(val_dod_date_ouv) & "," & _
                                        val_mand_data_soc & "," & _
                                        val_mand_data_simple & "," & _
                                        val_dod_code & "," & _
                                        val_std_sig & "," & _
                                        "'" & Replace(val_etat_mandat, "'", "''") & "'," & _
                                        val_num_migration & "," & _
                                        val_num_migration_effectuee & "," & _
                                        "'" & Replace(val_mandat_ics, "'", "''") & "'" & _
                                        ")"
                                ' The complete INSERT text is logged before it runs, so a failing
                                ' record can be matched to its statement.
                                wLog("Requete d'insertion du mandat")
                                wLog(strsql_existe_deja)

                                'testde présence du mandat dans la requête
                                Dim blnExisteDeja As Boolean = True

                                If strParamsMandatToutes IsNot Nothing AndAlso strParamsMandatToutes.Length <> 0 Then
                                    For j As Integer = 0 To strParamsMandatToutes.Length - 1
                                        If strParamsMandatToutes(j) = strsql_existe_deja Then
                                            blnExisteDeja = False
                                            Exit For
                                        End If
                                    Next
                                End If

                                If blnExisteDeja Then
                                    Dim nombremandatactuel As Integer = 0
                                    ' Uses the same global count and limit rule as the name-based
                                    ' variant: zero or less means unlimited, and reaching the
                                    ' limit skips the record silently.
                                    nombremandatactuel = Integer.Parse(Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT count(id_mandat) as nombre FROM MANDAT", "MANDAT", objConnImp).Tables(0).Rows(0).Item("nombre").ToString())
                                    'verification de limitation
                                    Dim limite As Integer = General.GetLimiteMandat()

                                    If limite <= 0 OrElse nombremandatactuel < limite Then

                                        Dim nbMandatsInsCabExt As Int32 = TurboDLL.BaseDeDonnees.ExecuterRequete(strsql_existe_deja, Nothing, False, objConnImp)
                                        ' @@IDENTITY must be queried right after the INSERT on
                                        ' objConnImp to return this mandate's ID.
                                        Dim rs As DataSet = Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT @@IDENTITY as last_index", "MANDAT", objConnImp)
                                        wLog("exécution de la requête terminée, récupération de l'ID OK")

                                        'Récupère ID_MANDAT
                                        Dim id_mandat As Integer = 0
                                        For Each dt As DataRow In rs.Tables(0).Rows
                                            id_mandat = Integer.Parse(dt.Item(0).ToString())
                                        Next

                                        'Rempli tableau ref Mandat
                                        If Not gListeMandatsAvecId.ContainsKey(val_dod_code) Then gListeMandatsAvecId.Add(val_dod_code, id_mandat)
                                        'Validation
                                        If nbMandatsInsCabExt > 0 Then
                                            ' As in the other variant, the DOD_CODE mapping keeps
                                            ' the first ID per key, and only a positive count from
                                            ' ExecuterRequete is counted as created.
                                            gIntMandatsCrees += 1
                                        End If
                                    End If
                                    intIndexParam = intIndexParam + 1
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            Return True

        Catch ex As Exception
            ' Unlike the other variant, the stack trace is appended to the message.
            strMessageErreur = "Fonction Integre_Donnees_Mandat_Destinataires" & ex.Message & ex.StackTrace
            Return False
        End Try
    End Function

    'Retourne l'identifiant du destinataire, ou -1 s'il n'est pas trouvé
    Function RecupIdDest(ByVal strDonneesEnregistrement() As String, ByVal objConnImp As OleDbConnection) As Integer
        Dim id_dest As Integer

        Try
            ' The lookup uses field 0 as DEST_CODE and field 7 as DEST_TYPE_JURIDIQUE; both
            ' callers pass whole records, so these positions apply to both file layouts.
            Dim strsql_existe_deja As String = "SELECT ID_DEST FROM DESTINATAIRE WHERE "

            Dim intPosIcs As Integer = 0
            Dim intPosTypeJur As Integer = 7

            ' Rows(0) throws when nothing matches. Every exception, including a connection or SQL
            ' error, becomes -1, so a database error and a missing recipient give the same result.
            ' When several recipients match, the first row returned is used.
            id_dest = _
                Fonctions_gestion_bdd.Recup_Donnees_Base(strsql_existe_deja & _
                                                        "DEST_CODE = '" & Replace(strDonneesEnregistrement(intPosIcs), "'", "''") & "' AND " & _
                                                        "DEST_TYPE_JURIDIQUE = '" & Replace(strDonneesEnregistrement(intPosTypeJur), "'", "''") & "'", _
                                                        "DESTINATAIRE", objConnImp).Tables(0).Rows(0).Item("ID_DEST")
        Catch ex As Exception
            id_dest = -1
        End Try
        Return id_dest

    End Function

    ''' <summary>
    ''' Remplit un dictionnaire des mandats existants en base avec leurs identifiants.
    ''' </summary>
    Sub getIdMandats(ByVal objConnn As OleDbConnection)
        ' The dictionary is emptied first so that it reflects only the current MANDAT rows. For
        ' several mandates sharing one DOD_CODE, the first row returned keeps its ID and later
        ' ones are dropped; the integration functions add new IDs under the same rule.
        gListeMandatsAvecId.Clear()
        Dim strSqlVerifSiMadantExistant As String = "SELECT DOD_CODE, ID_MANDAT FROM MANDAT"
        Dim rs As DataTable = General.RecupererDonneesBase(strSqlVerifSiMadantExistant, objConnn)
        For Each dr As DataRow In rs.Rows
            If Not gListeMandatsAvecId.ContainsKey(dr(0)) Then gListeMandatsAvecId.Add(dr(0), Integer.Parse(dr(1).ToString()))
        Next
    End Sub

    Function FormaterDateFromString(ByVal strDate As String) As String
        ' Rejects Nothing and any value that still holds a #, because the result is a #-delimited
        ' date literal; for example, x becomes #x#. The text between the # marks is not checked as
        ' a date here.
        If strDate Is Nothing OrElse strDate.Contains("#") Then
            Throw New ArgumentException("Date invalide : " & strDate)
        End If
        Return ("#" & strDate & "#")
    End Function

    Private Function FormaterLitteralSql(ByVal strValeur As String) As String
        Dim blnValeur As Boolean
        Dim lngValeur As Long
        ' Passes a value through unchanged only when it is NULL, parses as a Boolean, or is an
        ' integer in the invariant culture. For example, 42 and -7 pass, while 4.2 or abc throw an
        ' ArgumentException that stops the calling import.
        If strValeur = "NULL" OrElse Boolean.TryParse(strValeur, blnValeur) OrElse _
            Long.TryParse(strValeur, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture, lngValeur) Then
            Return strValeur
        End If
        Throw New ArgumentException("Valeur invalide : " & strValeur)
    End Function

    ''' <summary>
    ''' Remplit la liste des ICS SDD de la société en cours et crée les comptes émetteurs manquants pour les ICS du fichier source.
    ''' </summary>
    Sub getListeICSSocieteEnCours()
        ' The list is recreated on each call, so ICS values from a previous company do not carry
        ' over.
        gListeICSSocieteEnCours = New List(Of String)
        ' Two connections are opened: one to the import database and one to SE_SOCW.accdb in the
        ' same folder, which the account queries and inserts below use.
        Dim strReqConnexion As String = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                        TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesImp & "\" & gstrNomBaseImp & ";persist security info=false"
        Dim ConnSoc As New OleDbConnection(strReqConnexion)
        ConnSoc.Open()


        strReqConnexion = "Provider=Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password=" & _
                     TurboDLL.General.getBddPass() & ";data source=" & gstrCheminDonneesImp & "\SE_SOCW.accdb;persist security info=false"
        Dim connSocWeb As New OleDbConnection(strReqConnexion)
        ' If the second database cannot be opened, the first connection is closed before the
        ' exception propagates, because the Finally block below does not yet cover this point.
        Try
            connSocWeb.Open()
        Catch
            ConnSoc.Close()
            Throw
        End Try

        Try
            ' Joins each company account to its emitter rows for the importing company;
            ' gstrNumSocImp is inserted unquoted, so it must be numeric.
            Dim lesRowsEmetteur As DataTable = General.RecupererDonneesBase("SELECT * FROM DOMICILIATION_SOCIETE, NO_EMETTEUR WHERE DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                             " AND DOMICILIATION_SOCIETE.SOC_CODE = " & gstrNumSocImp, connSocWeb)

            For Each dr As DataRow In lesRowsEmetteur.Rows
                ' Keeps only emitters whose APPL_CODE matches the module kind: SDD for the three
                ' Business to Client module names and B2B for any other module. Each ICS is stored
                ' trimmed.
                If dr("APPL_CODE") = If(gstrModuleImp = "Prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Mandats SDD Business to Client", "SDD", "B2B") Then
                    If Not gListeICSSocieteEnCours.Contains(dr("DOS_EMETTEUR")) Then
                        gListeICSSocieteEnCours.Add(dr("DOS_EMETTEUR").ToString().Trim())
                    End If
                End If
            Next
            'Pour chaque ics, vérifier qu'il ya un comptes emetteur en bdd
            'creer compte si besoin
            Dim strDocs As String = String.Empty
            ' For a CSV source, only existing ICS values are loaded. For any other extension, the
            ' file is read as an XML direct-debit document and its creditor identifiers are
            ' checked.
            If (UCase(gstrExtFichierSource) <> ".CSV") Then
                Dim document As TurboDLL.SDD.Document = DeserialiserXMLDebitDirect(Path.Combine(gstrCheminFichierImp, gstrNomFichierSource))
                If (Not IsNothing(document)) Then
                    ' Each payment-information block carries the creditor IBAN, the BIC and one or
                    ' more identifiers in the private-id Other collection. Each unknown identifier
                    ' that passes the check gets an account built from that block's IBAN and BIC.
                    For Each paramPaymentInstrucInfo As TurboDLL.SDD.PaymentInstructionInformation4 In document.CstmrDrctDbtInitn.PmtInfCollection
                        Dim iban As String = paramPaymentInstrucInfo.CdtrAcct.Id.IBAN
                        Dim bic As String = paramPaymentInstrucInfo.CdtrAgt.FinInstnId.BIC
                        Dim othcollect As GenericPersonIdentification1Collection = paramPaymentInstrucInfo.CdtrSchmeId.Id.PrvtId.OthrCollection
                        For Each othitem As GenericPersonIdentification1 In othcollect
                            Dim ics As String = othitem.Id
                            If (Not gListeICSSocieteEnCours.Contains(ics)) Then
                                Dim strMessErreur As String = String.Empty
                                'verifier validité de l'ics
                                Dim blnIcsOK As Boolean = True
                                ' The check drops characters 5 to 7 of the ICS and passes the rest
                                ' to GeneralControlerIban; for example, FR12ABC123456 becomes
                                ' FR12123456. Any result other than 97 leaves the ICS out of the
                                ' list, so its mandates are rejected later.
                                If (GeneralControlerIban(Left(ics, 4) & Mid(ics, 8)) <> "97") Then
                                    blnIcsOK = False
                                End If
                                If blnIcsOK Then
                                    ' A failed creation is shown to the user, and the ICS stays
                                    ' out of the list. A success adds it, so later blocks with the
                                    ' same ICS do not create a second account.
                                    If Not creerCompteEmetteurSDD(iban, bic, ics, connSocWeb, strMessErreur) Then
                                        AlerteAfficherMessage(9999, strMessErreur, "")
                                    Else
                                        gListeICSSocieteEnCours.Add(ics)
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any error here is displayed but not rethrown, so the caller continues with whatever
            ' ICS values were collected before the error.
            AlerteAfficherMessage(9999, ex.Message & Chr(13) & Chr(10) & ex.StackTrace, "")
        Finally
            ' Both connections are closed whatever happened, checking State first.
            If connSocWeb.State = ConnectionState.Open Then
                connSocWeb.Close()
            End If

            If ConnSoc.State = ConnectionState.Open Then
                ConnSoc.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Créé un nouveau compte emetteur pour chacun des ICS pas encore renseigné dans la table NO_EMETTEUR de la base via son IBAN et de son BIC
    ''' </summary>
    ''' <param name="strIBAN">IBAN du Creancier</param>
    ''' <param name="strBIC">BIC du creancier</param>
    ''' <param name="strICS">L'Identifiant du créancier (pour la table NO_EMETTEUR)</param>
    ''' <param name="objConnSoc">Connection vers la Table qui va acceuillir le compte</param>
    ''' <param name="strMessErreur">IN/OUT - Référence vers le message d'erreur</param>
    Function creerCompteEmetteurSDD(ByVal strIBAN As String, _
                                 ByVal strBIC As String, _
                                 ByVal strICS As String, _
                                 ByVal objConnSoc As OleDbConnection, _
                                 ByRef strMessErreur As String) As Boolean

        Try
            Dim strCodeAgence As String = String.Empty
            Dim strLibBanque As String = String.Empty
            Dim strLibAgence As String = String.Empty
            Dim bic As String = strBIC
            SEPARecupererBIC(bic, "", strLibBanque, "")
            strLibAgence = getLibelleAgence(strIBAN)

            Dim req As CLSRequeteInsert = New CLSRequeteInsert("DOMICILIATION_SOCIETE")
            req.add("SOC_CODE", Integer.Parse(gstrNumSocImp))
            req.add("DOS_BANQUE", strLibBanque, 40)
            req.add("DOS_BIC", strBIC)
            req.add("DOS_AGENCE", strLibAgence, 24)
            req.add("DOS_CODEPAYS", strIBAN.Substring(0, 2))
            ' The account is labelled SDD GEN followed by the ICS, and DOS_CODEPAYS takes the
            ' first two IBAN characters.
            req.add("DOS_INTITULE", "SDD GEN " & strICS, 20)
            req.add("DOS_DEVISE", "EUR")
            ' For IBANs starting with FR, the domestic parts are cut at fixed offsets: 5
            ' characters at 4, 5 at 9, 11 at 14 and 2 at 25, so 27 characters are needed. A
            ' shorter IBAN throws, and the function returns False.
            If (strIBAN.StartsWith("FR")) Then
                req.add("DOS_CB", strIBAN.Substring(4, 5))
                req.add("DOS_CG", strIBAN.Substring(9, 5))
                req.add("DOS_COMPTE", strIBAN.Substring(14, 11))
                req.add("DOS_CLERIB", strIBAN.Substring(25, 2))
            End If
            req.add("DOS_IBAN", strIBAN)
            req.add("DOS_TYPE", 1)
            req.add("DOS_STRUCT_REMISE", "11001")
            req.add("DOS_SOLDE_INI", 0)
            req.add("DOS_GEN_SOLDE", 0)
            req.add("DOS_SIEGE", "SIEGE_GENERE")
            req.add("DOS_NOMFIC", gstrNomSocieteImport & "_" & "SDD GEN " & strICS, 20)

            Dim strRequete As String = req.ToRequeteString
            ' The values ExecuterRequete returns for the two inserts are added together and
            ' compared to 2 below.
            Dim lastID As Integer = TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, Nothing, False, objConnSoc)
            ' @@IDENTITY, read right after the insert on the same connection, gives the DOS_CODE
            ' that links the emitter row to this account.
            Dim rs As DataSet = Fonctions_gestion_bdd.Recup_Donnees_Base("SELECT @@IDENTITY as last_index", "DOMICILIATION_SOCIETE", objConnSoc)
            wLog("exécution de la requête terminée, id OK")


            'Récupère DOS_CODE du compte créé
            Dim id_compte As Integer = 0
            ' The last row wins; if no row comes back, id_compte stays 0.
            For Each dt As DataRow In rs.Tables(0).Rows
                id_compte = Integer.Parse(dt.Item(0).ToString())
            Next

            'insertion de l'émetteur 
            'on fait 2 requêtes au lieu d'une transaction sur 2 tables pour rapporter l'erreur à l'utilisateur
            req = New CLSRequeteInsert("NO_EMETTEUR")
            req.add("DOS_CODE", id_compte)
            ' APPL_CODE uses the same module rule as getListeICSSocieteEnCours, so that filter
            ' finds the new emitter on the next load.
            req.add("APPL_CODE", If(gstrModuleImp = "Prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Destinataires de prélèvements SEPA Business to Client" OrElse gstrModuleImp = "Mandats SDD Business to Client", "SDD", "B2B"), 0, True, "", False)
            req.add("DOS_EMETTEUR", strICS)
            strRequete = req.ToRequeteString
            lastID = lastID + TurboDLL.BaseDeDonnees.ExecuterRequete(strRequete, Nothing, False, objConnSoc)

            ' Success requires the two results to total 2; for example, 1 + 1 passes, while 1 + 0
            ' returns False and is not counted.
            If (lastID = 2) Then ''on a réussi à créer le compte en base
                'on compte le nombre de compte émetteurs créés pour informer l'utilisateur
                gIntNbComptesEmetteursImportes += 1
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception, such as one from a too-short IBAN, returns False with the message and
            ' stack trace in strMessErreur.
            strMessErreur = ex.Message & Chr(13) & Chr(10) & ex.StackTrace
            Return False
        End Try
    End Function

    Function getICSFromMandatRef(ByVal strMandat_Ref As String, ByVal objConn As OleDbConnection) As String
        Dim strIcs As String = String.Empty
        ' Looks up by reference alone, across all ICS values; when several mandates share the
        ' reference, the first row returned supplies the ICS. Returns Nothing, not an empty
        ' string, when nothing matches.
        Dim dtRes As DataTable = General.RecupererDonneesBase("SELECT MANDAT_ICS FROM MANDAT WHERE MANDAT_REF = '" & Replace(strMandat_Ref, "'", "''") & "'", objConn)
        If (Not IsNothing(dtRes) AndAlso dtRes.Rows.Count > 0) Then
            Return dtRes.Rows(0)("MANDAT_ICS").ToString
        Else
            Return Nothing
        End If
    End Function
End Module
