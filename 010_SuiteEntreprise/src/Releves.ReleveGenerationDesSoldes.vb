' Rebuilds the stored daily balance tables for every bank account flagged for regeneration, then,
' when the OPCVM option is on, for every placement group flagged for recalculation. For each
' flagged account it reads the opening balance and the account's statements and entries. It walks
' one day at a time from the earliest statement start, carrying running accounting-date and
' value-date balances, and writes one TRESO_GENERALE row per day plus grouped detail rows in
' TRESO_DETAILLEE and TRESO_DETAILLEE_QUOTA. An account's regeneration flag is cleared only when
' its processing reaches the SuiteTraitementCompte label, so an account whose insert transaction
' fails stays flagged. The earliest statement date seen across accounts is kept in DateMaxRelev
' and later becomes the starting day of the group balance rows.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule

Partial Module Releves
    Public Sub ReleveGenerationDesSoldes(ByVal FormAttenteGenSoldes As FormAttenteUtilisateur)
        ' Returns at once when another balance generation is already running, before anything is
        ' deleted or the wait form is updated.
        If Releve.IsGenerationEnCours() Then
            Exit Sub
        End If
        Dim requete As String

        Dim dsReleve As New DataTable
        Dim dvEcriture As DataView
        Dim dsRelevéeCompte As New DataTable
        Dim dsEcritureComptable As New DataTable
        Dim dsSoldeFinDernierReleve As DataTable
        Dim dsEcritureDateValeur As New DataTable
        Dim dsTresoGenerale As New DataTable
        Dim dsDetailDateValeur As New DataTable
        Dim dsOperationTresoriers As New DataTable
        Dim col As New DataColumn
        Dim dvEcrVAL As DataView
        Dim dvEcrCPT As DataView
        Dim drResult As DataRow
        Dim drResultNew As DataRow
        Dim drResultRelev As DataRow
        Dim DateMaxRelEcr As DateTime
        Dim DateMaxRelev As DateTime = DateTime.MaxValue
        Dim DateMinRelev As DateTime
        Dim SoldeComptableGlobale As Decimal
        Dim SoldeComptableGlobalePrev As Decimal
        Dim SoldeValeurGlobale As Decimal
        Dim SoldeValeurGlobalePrev As Decimal
        Dim NumEnreg As Integer
        Dim RowIndexSoldeCompta As Integer
        Dim RowIndexSoldeValeur As Integer
        Dim RowCount As Integer
        Dim ErreurTranssaction As Boolean
        Dim DeviseReleve As String
        Dim DataSet As DataTable
        Dim DataSet2 As DataTable
        Dim statementGenSold As String
        Dim SqlCmdTab As List(Of String)
        Dim GroupeOperations As New DataTable
        Dim insertQuery As String
        Dim dvReleve As DataView
        Dim dateMinEcriture As DateTime

        ' NumEnreg is reused twice: here as a counter, and again just below as the column index
        ' while the in-memory balance table is built.
        NumEnreg = 0
        ' Set to True by any account whose insert batch returns -1; it is checked once at the very
        ' end, so a failure on one account does not stop the others.
        ErreurTranssaction = False

        '------------Synchronisation des comptes liés au standard------------
        SynchronisationComptes()


        ' Selects only accounts linked to an emitter row for application 'TRVW' whose
        ' DOS_GEN_SOLDE is -1; the end of the per-account loop sets that flag back to 0.
        requete = "SELECT DOMICILIATION_SOCIETE.DOS_CODE, DOMICILIATION_SOCIETE.DOS_INTITULE, " & _
                  "DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE, DOS_SOLDE_INI, DOS_SOLDE_DEVISE_INI, " & _
                  "DOS_NBDECIMALE, DOS_NUM_PREM_RLV " & _
                  "FROM DOMICILIATION_SOCIETE INNER JOIN NO_EMETTEUR " & _
                  "ON DOMICILIATION_SOCIETE.DOS_CODE = NO_EMETTEUR.DOS_CODE " & _
                  "WHERE NO_EMETTEUR.APPL_CODE = 'TRVW' AND DOS_GEN_SOLDE=-1"

        ' dsReleve drives both the list of codes to purge and the main per-account loop below.
        dsReleve = BaseDeDonnees.RecupererDonneesBase(requete, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' Builds the six-column schema of dsTresoGenerale: Int32 account code, DateTime day, and
        ' four Double balance columns. The balance variables are Decimal and are converted when
        ' they are stored in these cells.
        NumEnreg = 0
        While NumEnreg <= 5
            col = New DataColumn
            Select Case NumEnreg
                Case 0
                    col.DataType = System.Type.GetType("System.Int32")
                    col.Caption = "DOS_CODE"
                    col.ColumnName = "DOS_CODE"
                Case 1
                    col.DataType = System.Type.GetType("System.DateTime")
                    col.Caption = "DATE_COMPTABLE"
                    col.ColumnName = "DATE_COMPTABLE"
                Case 2
                    col.DataType = System.Type.GetType("System.Double")
                    col.Caption = "SOLDE_COMPTABLE"
                    col.ColumnName = "SOLDE_COMPTABLE"
                Case 3
                    col.DataType = System.Type.GetType("System.Double")
                    col.Caption = "SOLDE_VALEUR"
                    col.ColumnName = "SOLDE_VALEUR"
                Case 4
                    col.DataType = System.Type.GetType("System.Double")
                    col.Caption = "SOLDE_COMPTABLE_PREV"
                    col.ColumnName = "SOLDE_COMPTABLE_PREV"
                Case 5
                    col.DataType = System.Type.GetType("System.Double")
                    col.Caption = "SOLDE_VALEUR_PREV"
                    col.ColumnName = "SOLDE_VALEUR_PREV"
            End Select
            dsTresoGenerale.Columns.Add(col)
            NumEnreg = NumEnreg + 1
        End While

        ' dvReleve wraps dsTresoGenerale; the loops below work on dvReleve.Table, which is that
        ' same table, cleared and refilled for each account.
        dvReleve = New DataView(dsTresoGenerale)

        ' The group list must be loaded before the progress maximum is computed, because the next
        ' block reads DataViewNomGroupe.Count whenever Placement_OPCVM is set.
        If AccesModule.NumeroSerie.Placement_OPCVM Then
            If (Trésorerie.DataViewNomGroupe Is Nothing) OrElse (Trésorerie.DataViewNomGroupe.Count = 0) Then
                Trésorerie.LoadNomDeGroupe()
            End If
        End If

        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
        ' One progress step per account plus, with OPCVM, one per group, less one on each side.
        ' Example: 5 accounts and 3 groups give a maximum of 4 + 2 = 6.
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = dsReleve.Rows.Count - 1 + If(AccesModule.NumeroSerie.Placement_OPCVM, Trésorerie.DataViewNomGroupe.Count - 1, 0)
        General.clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
        FormAttenteGenSoldes.bgwAttenteUtilisateur.ReportProgress(2)

        ' Earliest statement start per account, counting only statements of types EN_COURS, VALIDE
        ' or IMPORTE.
        requete = String.Format("SELECT Min(REL_DATE_DEBUT) AS DATE_MIN, DOS_CODE FROM RELEVE WHERE REL_TYPE_RELEVE={0} OR REL_TYPE_RELEVE={1} OR REL_TYPE_RELEVE={2} GROUP BY DOS_CODE;", CStr(Releve.RelType.EN_COURS), CStr(Releve.RelType.VALIDE), CStr(Releve.RelType.IMPORTE))
        ' The view is sorted on DOS_CODE so that FindRows can look up an account's earliest
        ' statement date by its code inside the loop.
        dvEcriture = New DataView(BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing), "", "DOS_CODE ASC", DataViewRowState.CurrentRows)
        requete = "SELECT * FROM GROUPE_OPERATION;"
        ' GROUPE_OPERATION is read once, from the BPEURO base, and shared by all accounts; its row
        ' order decides which group code each operation code is mapped to further down.
        GroupeOperations = BaseDeDonnees.RecupererDonneesBase(requete, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

        ' Codes are de-duplicated because the join with NO_EMETTEUR can return more than one row
        ' for the same account.
        Dim listeIdCompte As New List(Of Object)

        For Each rowRelevCompte As DataRow In dsReleve.Rows
            If Not (listeIdCompte.Contains(rowRelevCompte("DOS_CODE"))) Then
                listeIdCompte.Add(rowRelevCompte("DOS_CODE"))
            End If
        Next

        ' When no account is flagged, the bulk deletes are skipped entirely.
        If listeIdCompte.Count > 0 Then
            ' The SafeDelete entry of the GENERAL section, default "False", picks between the
            ' helper that runs the deletes without a transaction and the one that wraps them in a
            ' transaction.
            Dim DeleteSafe As Boolean = TransformeCBool(General.GBPEuroIni.LireINI("GENERAL", "SafeDelete", "False"))

            ' The IN ({0}) list is filled by the helper from listeIdCompte, so all three detail
            ' and summary tables are purged for every flagged account before any row is rebuilt.
            requete = "DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE IN ({0});"

            If DeleteSafe Then
                BaseDeDonnees.ExecuterRequeteManyIndicesSansTransaction(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            Else
                BaseDeDonnees.ExecuterRequeteManyIndices(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            End If

            requete = "DELETE FROM TRESO_DETAILLEE_QUOTA WHERE DOS_CODE IN ({0});"

            If DeleteSafe Then
                BaseDeDonnees.ExecuterRequeteManyIndicesSansTransaction(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            Else
                BaseDeDonnees.ExecuterRequeteManyIndices(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            End If

            requete = "DELETE FROM TRESO_GENERALE WHERE DOS_CODE IN ({0});"

            If DeleteSafe Then
                BaseDeDonnees.ExecuterRequeteManyIndicesSansTransaction(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            Else
                BaseDeDonnees.ExecuterRequeteManyIndices(requete, listeIdCompte, ModuleReleve.BDD(), True, Nothing, True, False, False)
            End If
        End If

        ' Each account follows the same path: compute opening balances, check the first statement,
        ' build the day rows, insert them, then insert the grouped detail rows.
        For Each drReleve As DataRow In dsReleve.Rows
            ' An account with no first-statement number generates nothing but still has its flag
            ' cleared at SuiteTraitementCompte.
            If drReleve("DOS_NUM_PREM_RLV") Is DBNull.Value Then
                GoTo SuiteTraitementCompte
            End If
            ' A null currency leaves DeviseReleve empty, and a single space is turned into "EUR";
            ' the value ends up in the DOS_DEVISE column of every inserted day row.
            DeviseReleve = ""

            If drReleve("DOS_DEVISE") IsNot DBNull.Value Then
                DeviseReleve = drReleve("DOS_DEVISE")
                If DeviseReleve = " " Then
                    DeviseReleve = "EUR"
                End If
            End If
            ' Index variables are reset so that nothing from the previous account carries over
            ' into the DataView.Find results used later.
            drResultNew = Nothing

            RowIndexSoldeCompta = 0
            RowIndexSoldeValeur = 0

            ' All four running balances start from the account's initial balance. The two "Prev"
            ' balances add every entry, while the other two add only entries where ECR_PREV is 0.
            SoldeComptableGlobale = drReleve("DOS_SOLDE_INI")

            SoldeComptableGlobalePrev = drReleve("DOS_SOLDE_INI")

            SoldeValeurGlobale = drReleve("DOS_SOLDE_INI")

            SoldeValeurGlobalePrev = drReleve("DOS_SOLDE_INI")

            Dim drResultValeur As DataRowView()
            ' With no statement of the three counted types, no row is found and the balances stay
            ' at DOS_SOLDE_INI.
            drResultValeur = dvEcriture.FindRows(drReleve("DOS_CODE"))

            If drResultValeur.Length > 0 Then

                ' dateMinEcriture is the first day that gets its own row. The three queries below
                ' fold every earlier entry into the starting balances, each one into the balance
                ' whose date lies before that day.
                dateMinEcriture = drResultValeur(0)("DATE_MIN")


                ' Entries whose value date is before the first statement day but whose operation
                ' date is on or after it: they count in the value balances only, because the day
                ' walk adds them to the accounting balance on their operation date.
                requete = "SELECT Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL < " & FormaterDate(dateMinEcriture, False) & " AND ECR_DATEOPE >= " & FormaterDate(dateMinEcriture, False) & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY DOS_CODE"
                ' SQL Server rejects the Access IIF form in this position, so this branch rebuilds
                ' the same query with CASE WHEN and the server's date formatting.
                If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                    requete = "SELECT Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL < " & SQLFormaterDate(dateMinEcriture) & " AND ECR_DATEOPE >= " & SQLFormaterDate(dateMinEcriture) & " AND ECR_05 != 1 AND ECR_COMMENTAIRE != 1 GROUP BY DOS_CODE"
                End If
                DataSet = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
                ' An account with no matching entries returns no row, so the balances are left
                ' unchanged.
                If (DataSet IsNot Nothing) AndAlso (DataSet.Rows.Count > 0) Then
                    drResult = DataSet.Rows(0)
                    Dim MontantComptable As Decimal = 0
                    Dim MontantComptablePrev As Decimal = 0
                    MontantComptable = drResult(0)
                    MontantComptablePrev = drResult(1)
                    SoldeValeurGlobale = SoldeValeurGlobale + MontantComptable
                    SoldeValeurGlobalePrev = SoldeValeurGlobalePrev + MontantComptablePrev
                End If

                ' The mirror case: value date on or after the first statement day but operation
                ' date before it, so the sums go into the accounting balances only.
                requete = "SELECT Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL >= " & FormaterDate(dateMinEcriture, False) & " AND ECR_DATEOPE < " & FormaterDate(dateMinEcriture, False) & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY DOS_CODE"
                If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                    requete = "SELECT Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL >= " & SQLFormaterDate(dateMinEcriture) & " AND ECR_DATEOPE < " & SQLFormaterDate(dateMinEcriture) & " AND ECR_05 != 1 AND ECR_COMMENTAIRE != 1 GROUP BY DOS_CODE"
                End If
                DataSet2 = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
                If (DataSet2 IsNot Nothing) AndAlso (DataSet2.Rows.Count > 0) Then

                    drResult = DataSet2.Rows(0)
                    Dim MontantComptable As Decimal = 0
                    Dim MontantComptablePrev As Decimal = 0
                    MontantComptable = drResult(0)
                    MontantComptablePrev = drResult(1)
                    SoldeComptableGlobale = SoldeComptableGlobale + MontantComptable
                    SoldeComptableGlobalePrev = SoldeComptableGlobalePrev + MontantComptablePrev

                End If

                ' Entries with both dates before the first statement day are added to all four
                ' balances. Example: initial 1000, one entry of -50 with both dates earlier, gives
                ' 950 for every balance on the first day.
                requete = "SELECT Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL < " & FormaterDate(dateMinEcriture, False) & " AND ECR_DATEOPE < " & FormaterDate(dateMinEcriture, False) & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY DOS_CODE"
                If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                    requete = "SELECT Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_DATEVAL < " & SQLFormaterDate(dateMinEcriture) & " AND ECR_DATEOPE < " & SQLFormaterDate(dateMinEcriture) & " AND ECR_05 != 1 AND ECR_COMMENTAIRE != 1 GROUP BY DOS_CODE"
                End If
                DataSet = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)
                If (DataSet IsNot Nothing) AndAlso (DataSet.Rows.Count > 0) Then
                    drResult = DataSet.Rows(0)


                    Dim MontantComptable As Decimal = 0
                    Dim MontantComptablePrev As Decimal = 0
                    MontantComptable = drResult(0)
                    MontantComptablePrev = drResult(1)
                    SoldeValeurGlobale = SoldeValeurGlobale + MontantComptable
                    SoldeValeurGlobalePrev = SoldeValeurGlobalePrev + MontantComptablePrev
                    SoldeComptableGlobale = SoldeComptableGlobale + MontantComptable
                    SoldeComptableGlobalePrev = SoldeComptableGlobalePrev + MontantComptablePrev

                End If

            End If

            ' Updates the wait form's title with the account label; the -1 progress value carries
            ' only the label object, without a step.
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Génération des soldes du compte : " & drReleve("DOS_INTITULE").ToString()
            General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = Nothing
            FormAttenteGenSoldes.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)

            ' The aggregates without GROUP BY return exactly one row even when nothing matches,
            ' which is why Rows(0) is read without a count check. DATEOPE_MAX_ECR and
            ' DATEVAL_MAX_ECR here only create the columns; their values are replaced just below.
            requete = "SELECT Min(REL_DATE_DEBUT) AS DATE_MIN, Max(RELEVE.REL_DATE_FIN) As DATE_MAX_REL, Max(RELEVE.REL_DATE_FIN) AS DATEOPE_MAX_ECR, Max(REL_DATE_DEBUT) AS DATEVAL_MAX_ECR FROM RELEVE " & _
            " WHERE RELEVE.DOS_CODE=" & drReleve("DOS_CODE").ToString & _
            " AND (REL_TYPE_RELEVE=" & Releve.RelType.EN_COURS & " OR REL_TYPE_RELEVE=" & Releve.RelType.VALIDE & " OR REL_TYPE_RELEVE=" & Releve.RelType.IMPORTE & ");"
            dsRelevéeCompte = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The latest operation and value dates of all the account's entries, with no filter on
            ' ECR_05 or ECR_COMMENTAIRE.
            requete = "SELECT Max(ECRITURE.ECR_DATEOPE) AS DATEOPE_MAX_ECR, Max(ECRITURE.ECR_DATEVAL) AS DATEVAL_MAX_ECR FROM   ECRITURE WHERE ECRITURE.DOS_CODE=" & drReleve("DOS_CODE").ToString & ";"
            dsEcritureComptable = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The ECRITURE maxima overwrite the RELEVE values so that the date-range choice below
            ' compares statement end dates with entry dates.
            dsRelevéeCompte.Rows(0)("DATEOPE_MAX_ECR") = dsEcritureComptable.Rows(0)("DATEOPE_MAX_ECR")
            dsRelevéeCompte.Rows(0)("DATEVAL_MAX_ECR") = dsEcritureComptable.Rows(0)("DATEVAL_MAX_ECR")


            ' Reads the opening balance of the account's first statement, identified by
            ' DOS_NUM_PREM_RLV.
            requete = "SELECT REL_SOLDE_DEBUT FROM Releve WHERE REL_NUM=" & drReleve("DOS_NUM_PREM_RLV").ToString & ";"
            dsSoldeFinDernierReleve = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)


            ' A null result sends the account straight to the flag reset without generating or
            ' deleting anything.
            If dsSoldeFinDernierReleve Is Nothing Then
                GoTo SuiteTraitementCompte
            End If


            ' When the first statement's opening balance differs from DOS_SOLDE_INI, the account's
            ' rows in all three tables are deleted, alert 8111 names the account, and the flag is
            ' still cleared. The DirectCast to Double requires both columns to come back typed as
            ' Double.
            If (dsSoldeFinDernierReleve.Rows.Count <> 0) AndAlso (dsSoldeFinDernierReleve.Rows(0)("REL_SOLDE_DEBUT") IsNot DBNull.Value) AndAlso DirectCast(dsSoldeFinDernierReleve.Rows(0)("REL_SOLDE_DEBUT"), Double) <> DirectCast(drReleve("DOS_SOLDE_INI"), Double) Then
                requete = "DELETE FROM TRESO_GENERALE WHERE DOS_CODE = " & drReleve("DOS_CODE").ToString & ";"
                BaseDeDonnees.ExecuterRequete(requete, ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
                requete = "DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE = " & drReleve("DOS_CODE").ToString & ";"
                BaseDeDonnees.ExecuterRequete(requete, ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
                requete = "DELETE FROM TRESO_DETAILLEE_QUOTA WHERE DOS_CODE = " & drReleve("DOS_CODE").ToString & ";"
                BaseDeDonnees.ExecuterRequete(requete, ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)

                Alerte1.AlerteAfficherMessage(8111, CStr(drReleve("DOS_INTITULE")), "", "")
                GoTo SuiteTraitementCompte

            End If


            ' Daily totals by operation date: MONTANT_COMPTABLE sums entries with ECR_PREV = 0,
            ' and MONTANT_COMPTABLE_PREV sums every entry. The Access form needs FIRST(DOS_CODE)
            ' because DOS_CODE is not in its GROUP BY, while the SQL Server form groups by it
            ' instead.
            requete = "SELECT FIRST(DOS_CODE), ECR_DATEOPE, Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_COMPTABLE, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_COMPTABLE_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY ECR_DATEOPE;"

            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                requete = "SELECT DOS_CODE, ECR_DATEOPE, Sum( CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 AS MONTANT_COMPTABLE, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_COMPTABLE_PREV FROM ECRITURE WHERE DOS_CODE= " & drReleve("DOS_CODE").ToString & " And ECR_05 != 1 And ECR_COMMENTAIRE != 1 GROUP BY ECR_DATEOPE, DOS_CODE;"
            End If

            dsEcritureComptable = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' The same daily totals keyed by value date, feeding the value balances in the day
            ' walk.
            requete = "SELECT FIRST(DOS_CODE), ECR_DATEVAL, Sum(IIF(ECR_PREV=0, ECR_MONTANT_TRANSMIS*1000, 0))/1000 AS MONTANT_VALEUR, Sum(ECR_MONTANT_TRANSMIS*1000)/1000 AS MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " AND ECR_05<>-1 AND ECR_COMMENTAIRE<>-1 GROUP BY ECR_DATEVAL;"
            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                requete = "Select DOS_CODE, ECR_DATEVAL, Sum(CASE WHEN ECR_PREV=0 THEN ECR_MONTANT_TRANSMIS*1000 ELSE 0 END)/1000 As MONTANT_VALEUR,  Sum(ECR_MONTANT_TRANSMIS*1000)/1000 As MONTANT_VALEUR_PREV FROM ECRITURE WHERE DOS_CODE=" & drReleve("DOS_CODE").ToString & " And ECR_05 != 1 And ECR_COMMENTAIRE != 1 GROUP BY ECR_DATEVAL, DOS_CODE"
            End If
            dsEcritureDateValeur = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

            ' Without any statement end date there is no range of days to build, and the account
            ' only gets its flag cleared.
            If dsRelevéeCompte.Rows(0)("DATE_MAX_REL") IsNot DBNull.Value Then
                If dsRelevéeCompte.Rows(0)("DATEOPE_MAX_ECR") IsNot DBNull.Value And dsRelevéeCompte.Rows(0)("DATEVAL_MAX_ECR") IsNot DBNull.Value Then
                    ' Last day covered: the latest statement end if both entry maxima fall
                    ' strictly before it, otherwise the later of the two entry maxima. Example:
                    ' statement end D, last operation D+2, last value date D+4 gives D+4.
                    If (DateDiff(DateInterval.Day, CDate(dsRelevéeCompte.Rows(0)("DATEOPE_MAX_ECR")), CDate(dsRelevéeCompte.Rows(0)("DATE_MAX_REL"))) > 0) And (DateDiff(DateInterval.Day, CDate(dsRelevéeCompte.Rows(0)("DATEVAL_MAX_ECR")), CDate(dsRelevéeCompte.Rows(0)("DATE_MAX_REL"))) > 0) Then
                        DateMaxRelEcr = CDate(dsRelevéeCompte.Rows(0)("DATE_MAX_REL"))
                    Else
                        If DateDiff(DateInterval.Day, CDate(dsRelevéeCompte.Rows(0)("DATEOPE_MAX_ECR")), CDate(dsRelevéeCompte.Rows(0)("DATEVAL_MAX_ECR"))) > 0 Then
                            DateMaxRelEcr = CDate(dsRelevéeCompte.Rows(0)("DATEVAL_MAX_ECR"))
                        Else
                            DateMaxRelEcr = CDate(dsRelevéeCompte.Rows(0)("DATEOPE_MAX_ECR"))
                        End If
                    End If
                Else
                    ' When the entry maxima are missing, the statement end alone bounds the range.
                    DateMaxRelEcr = CDate(dsRelevéeCompte.Rows(0)("DATE_MAX_REL"))
                End If

                ' DataTable column lookup falls back to a case-insensitive match, so "DATE_Min"
                ' still finds the DATE_MIN column.
                If dsRelevéeCompte.Rows(0)("DATE_Min") IsNot DBNull.Value Then
                    DateMinRelev = CDate(dsRelevéeCompte.Rows(0)("DATE_MIN"))
                    ' DateMaxRelev keeps the earliest first statement day seen over all accounts;
                    ' the group section after the loop starts from it.
                    If (DateMinRelev < DateMaxRelev) Then
                        DateMaxRelev = DateMinRelev
                    End If

                    ' Clears the previous account's day rows; they have already been turned into
                    ' INSERT statements.
                    dvReleve.Table.Rows.Clear()

                    ' Adds one row per day from the first statement day through one day past
                    ' DateMaxRelEcr. Example: start D, DateMaxRelEcr D+2 gives rows D, D+1, D+2
                    ' and D+3.
                    While (DateDiff(DateInterval.Day, DateMinRelev, DateMaxRelEcr.AddDays(1)) >= 0)
                        drResultRelev = dvReleve.Table.NewRow()
                        drResultRelev("DATE_COMPTABLE") = DateMinRelev
                        drResultRelev("DOS_CODE") = drReleve("DOS_CODE")
                        dvReleve.Table.Rows.Add(drResultRelev)
                        DateMinRelev = DateMinRelev.AddDays(1)
                    End While

                    ' Sorting the views lets the non-SQL branch call Find with a date as the key;
                    ' Find matches the full DateTime, time part included.
                    dvEcrCPT = New DataView(dsEcritureComptable)
                    dvEcrVAL = New DataView(dsEcritureDateValeur)
                    dvEcrCPT.Sort = "ECR_DATEOPE"
                    dvEcrVAL.Sort = "ECR_DATEVAL"
                    ' Each day row receives the running balance before that day's movements, and
                    ' only then is the day's total added. Example: 1000 and a +200 total on day D
                    ' give 1000 on D and 1200 on D+1.
                    For Each drResultRelev In dvReleve.Table.Rows

                        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                            Dim DateComptable As DateTime = TransformeCDateTime(drResultRelev("DATE_COMPTABLE"))
                            ' In the SQL Server branch the day is matched through a RowFilter with
                            ' a #yyyy-MM-dd# literal, so a stored time part cannot stop an entry
                            ' from matching its day.
                            Dim RowFilterCPT As String = "ECR_DATEOPE = #" & DateComptable.ToString("yyyy-MM-dd") & "#"
                            Dim RowFilterVAL As String = "ECR_DATEVAL = #" & DateComptable.ToString("yyyy-MM-dd") & "#"


                            dvEcrCPT.RowFilter = RowFilterCPT
                            dvEcrVAL.RowFilter = RowFilterVAL


                            ' The running total is stored first and the day's total, rounded to 5
                            ' decimals, is added afterwards; the order must stay this way for the
                            ' rows to hold the balance before that day's movements.
                            If dvEcrCPT.Count > 0 Then

                                drResultRelev("SOLDE_COMPTABLE") = SoldeComptableGlobale
                                drResultRelev("SOLDE_COMPTABLE_PREV") = SoldeComptableGlobalePrev
                                SoldeComptableGlobale = SoldeComptableGlobale + System.Decimal.Round(CDec(dvEcrCPT(0)("MONTANT_COMPTABLE")), 5)
                                SoldeComptableGlobalePrev = SoldeComptableGlobalePrev + System.Decimal.Round(CDec(dvEcrCPT(0)("MONTANT_COMPTABLE_PREV")), 5)
                            Else
                                drResultRelev("SOLDE_COMPTABLE") = SoldeComptableGlobale
                                drResultRelev("SOLDE_COMPTABLE_PREV") = SoldeComptableGlobalePrev
                            End If


                            ' The value balances follow the same store-then-add rule, using the
                            ' day's value-date totals.
                            If dvEcrVAL.Count > 0 Then
                                drResultRelev("SOLDE_VALEUR") = SoldeValeurGlobale
                                drResultRelev("SOLDE_VALEUR_PREV") = SoldeValeurGlobalePrev
                                SoldeValeurGlobale = SoldeValeurGlobale + System.Decimal.Round(CDec(dvEcrVAL(0)("MONTANT_VALEUR")), 5)

                                SoldeValeurGlobalePrev = SoldeValeurGlobalePrev + System.Decimal.Round(CDec(dvEcrVAL(0)("MONTANT_VALEUR_PREV")), 5)


                            Else
                                drResultRelev("SOLDE_VALEUR") = SoldeValeurGlobale
                                drResultRelev("SOLDE_VALEUR_PREV") = SoldeValeurGlobalePrev
                            End If


                        Else
                            ' Find returns -1 when no entry falls on that day; the balance is then
                            ' copied forward unchanged.
                            RowIndexSoldeCompta = dvEcrCPT.Find(drResultRelev("DATE_COMPTABLE"))
                            RowIndexSoldeValeur = dvEcrVAL.Find(drResultRelev("DATE_COMPTABLE"))

                            If RowIndexSoldeCompta <> -1 Then
                                drResultRelev("SOLDE_COMPTABLE") = SoldeComptableGlobale
                                drResultRelev("SOLDE_COMPTABLE_PREV") = SoldeComptableGlobalePrev
                                SoldeComptableGlobale = SoldeComptableGlobale + System.Decimal.Round(CDec(dvEcrCPT(RowIndexSoldeCompta)("MONTANT_COMPTABLE")), 5)
                                SoldeComptableGlobalePrev = SoldeComptableGlobalePrev + System.Decimal.Round(CDec(dvEcrCPT(RowIndexSoldeCompta)("MONTANT_COMPTABLE_PREV")), 5)
                            Else
                                drResultRelev("SOLDE_COMPTABLE") = SoldeComptableGlobale
                                drResultRelev("SOLDE_COMPTABLE_PREV") = SoldeComptableGlobalePrev
                            End If

                            If RowIndexSoldeValeur <> -1 Then
                                drResultRelev("SOLDE_VALEUR") = SoldeValeurGlobale
                                drResultRelev("SOLDE_VALEUR_PREV") = SoldeValeurGlobalePrev
                                SoldeValeurGlobale = SoldeValeurGlobale + System.Decimal.Round(CDec(dvEcrVAL(RowIndexSoldeValeur)("MONTANT_VALEUR")), 5)
                                SoldeValeurGlobalePrev = SoldeValeurGlobalePrev + System.Decimal.Round(CDec(dvEcrVAL(RowIndexSoldeValeur)("MONTANT_VALEUR_PREV")), 5)

                            Else
                                drResultRelev("SOLDE_VALEUR") = SoldeValeurGlobale
                                drResultRelev("SOLDE_VALEUR_PREV") = SoldeValeurGlobalePrev
                            End If

                        End If
                    Next

                    ' One batch holds all the day rows of the account, so the summary for one
                    ' account is inserted in a single transaction call.
                    SqlCmdTab = New List(Of String)

                    For Each drResultRelev In dvReleve.Table.Rows

                        ' The Access statement quotes every value as text and relies on the
                        ' database to convert it; the SQL Server variant below writes numbers
                        ' without quotes and converts the date explicitly.
                        statementGenSold = "INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}');"
                        insertQuery = String.Format(statementGenSold, drResultRelev("DOS_CODE"), drResultRelev("DATE_COMPTABLE"), drResultRelev("SOLDE_COMPTABLE"), drResultRelev("SOLDE_COMPTABLE_PREV"), drResultRelev("SOLDE_VALEUR"), drResultRelev("SOLDE_VALEUR_PREV"), DeviseReleve)
                        If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                            statementGenSold = "INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( '{0}', {1}, {2}, {3}, {4}, {5}, '{6}');"
                            ' CONVERT style 105 reads dd-mm-yyyy text. Replacing commas with dots
                            ' turns amounts formatted with a decimal comma into SQL numeric
                            ' literals, e.g. "1234,5" becomes 1234.5.
                            insertQuery = String.Format(statementGenSold, drResultRelev("DOS_CODE"), "CONVERT(DATETIME," & SQLFormaterDateRaw(CDate(drResultRelev("DATE_COMPTABLE"))) & ",105)", TransformeCStr(drResultRelev("SOLDE_COMPTABLE"), False, True).Replace(",", "."), TransformeCStr(drResultRelev("SOLDE_COMPTABLE_PREV"), False, True).Replace(",", "."), TransformeCStr(drResultRelev("SOLDE_VALEUR"), False, True).Replace(",", "."), TransformeCStr(drResultRelev("SOLDE_VALEUR_PREV"), False, True).Replace(",", "."), DeviseReleve)
                        End If

                        SqlCmdTab.Add(insertQuery)
                    Next

                    RowCount = 0

                    ' The helper's return of -1 is treated as a failed transaction; the jump then
                    ' skips the detail rows and the flag reset, so the account is processed again
                    ' on the next run.
                    RowCount = BaseDeDonnees.ExecuterTransaction(SqlCmdTab, ModuleReleve.BDD(), Nothing)
                    If RowCount = -1 Then
                        ErreurTranssaction = True
                        GoTo FinTraitementCompte
                    Else
                        ' The detail rows are built only when GROUPE_OPERATION has exactly 14
                        ' rows, because the format arguments below read rows 0 to 13 by position.
                        If GroupeOperations.Rows.Count = 14 Then

                            ' Groups the day's entries by value date and by a group code. A
                            ' negative amount is matched against the codes of rows 0 to 6 and
                            ' falls back to row 7's group, while any other amount is matched
                            ' against rows 8 to 12 and falls back to row 13's. MONTANT sums
                            ' ECR_PREV = 0 entries and MONTANTPREV sums the others.
                            statementGenSold = "SELECT FIRST(DOS_CODE) AS ID_COMPTE, ECR_DATEVAL, Sum(IIF(ECR_PREV = 0, ECR_MONTANT_TRANSMIS, 0)) as MONTANT, Sum(IIF(ECR_PREV <> 0, ECR_MONTANT_TRANSMIS, 0)) AS MONTANTPREV, IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({0}),'{1}', IIF(ECR_CODEOPE In ({2}), '{3}', IIF(ECR_CODEOPE In ({4}), '{5}', IIF(ECR_CODEOPE In ({6}), '{7}', IIF(ECR_CODEOPE In ({8}), '{9}', IIF(ECR_CODEOPE In ({10}), '{11}', IIF(ECR_CODEOPE In ({12}), '{13}', '{14}'))))))), IIF(ECR_CODEOPE In ({15}), '{16}', IIF(ECR_CODEOPE In ({17}), '{18}', IIF(ECR_CODEOPE In ({19}), '{20}', IIF(ECR_CODEOPE In ({21}), '{22}', IIF(ECR_CODEOPE In ({23}), '{24}', '{25}')))))) AS CODE_GROUPE FROM ECRITURE WHERE DOS_CODE={52} AND ECR_05=False AND ECR_COMMENTAIRE<>-1 GROUP BY ecriture.ECR_DATEVAL , IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({26}),'{27}', IIF(ECR_CODEOPE In ({28}), '{29}', IIF(ECR_CODEOPE In ({30}), '{31}', IIF(ECR_CODEOPE In ({32}), '{33}', IIF(ECR_CODEOPE In ({34}), '{35}', IIF(ECR_CODEOPE In ({36}), '{37}', IIF(ECR_CODEOPE In ({38}), '{39}', '{40}'))))))), IIF(ECR_CODEOPE In ({41}), '{42}', IIF(ECR_CODEOPE In ({43}), '{44}', IIF(ECR_CODEOPE In ({45}), '{46}', IIF(ECR_CODEOPE In ({47}), '{48}', IIF(ECR_CODEOPE In ({49}), '{50}', '{51}'))))));"

                            ' Placeholders 26 to 51 repeat the same values as 0 to 25 because the
                            ' GROUP BY must repeat the same CODE_GROUPE expression; {52} is the
                            ' account code.
                            requete = String.Format(statementGenSold, GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), drReleve("DOS_CODE"))

                            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then

                                statementGenSold = "SELECT DOS_CODE AS ID_COMPTE, ECR_DATEVAL, Sum(IIF(ECR_PREV = 0, ECR_MONTANT_TRANSMIS, 0)) as MONTANT, Sum(IIF(ECR_PREV <> 0, ECR_MONTANT_TRANSMIS, 0)) AS MONTANTPREV, IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({0}),'{1}', IIF(ECR_CODEOPE In ({2}), '{3}', IIF(ECR_CODEOPE In ({4}), '{5}', IIF(ECR_CODEOPE In ({6}), '{7}', IIF(ECR_CODEOPE In ({8}), '{9}', IIF(ECR_CODEOPE In ({10}), '{11}', IIF(ECR_CODEOPE In ({12}), '{13}', '{14}'))))))), IIF(ECR_CODEOPE In ({15}), '{16}', IIF(ECR_CODEOPE In ({17}), '{18}', IIF(ECR_CODEOPE In ({19}), '{20}', IIF(ECR_CODEOPE In ({21}), '{22}', IIF(ECR_CODEOPE In ({23}), '{24}', '{25}')))))) AS CODE_GROUPE FROM ECRITURE WHERE DOS_CODE={52} AND ECR_05=0 AND ECR_COMMENTAIRE != 1 GROUP BY ecriture.ECR_DATEVAL , ecriture.DOS_CODE, IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({26}),'{27}', IIF(ECR_CODEOPE In ({28}), '{29}', IIF(ECR_CODEOPE In ({30}), '{31}', IIF(ECR_CODEOPE In ({32}), '{33}', IIF(ECR_CODEOPE In ({34}), '{35}', IIF(ECR_CODEOPE In ({36}), '{37}', IIF(ECR_CODEOPE In ({38}), '{39}', '{40}'))))))), IIF(ECR_CODEOPE In ({41}), '{42}', IIF(ECR_CODEOPE In ({43}), '{44}', IIF(ECR_CODEOPE In ({45}), '{46}', IIF(ECR_CODEOPE In ({47}), '{48}', IIF(ECR_CODEOPE In ({49}), '{50}', '{51}'))))));"


                                requete = String.Format(statementGenSold, GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), drReleve("DOS_CODE"))

                            End If


                            ' dsDetailDateValeur feeds the TRESO_DETAILLEE inserts.
                            dsDetailDateValeur = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

                            ' The quota manager is created on first use and then kept on Releve
                            ' for later calls.
                            If Releve.currentQuotaManager Is Nothing Then

                                Releve.currentQuotaManager = New Releve.QuotaManager()

                            End If

                            ' Same grouping as the previous query with one more condition, {53},
                            ' which comes from the quota manager for this account and is spliced
                            ' directly before GROUP BY. Its results go to TRESO_DETAILLEE_QUOTA.
                            statementGenSold = "SELECT FIRST(DOS_CODE) AS ID_COMPTE, ECR_DATEVAL, Sum(IIF(ECR_PREV = 0, ECR_MONTANT_TRANSMIS, 0)) as MONTANT, Sum(IIF(ECR_PREV <> 0, ECR_MONTANT_TRANSMIS, 0)) AS MONTANTPREV, IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({0}),'{1}', IIF(ECR_CODEOPE In ({2}), '{3}', IIF(ECR_CODEOPE In ({4}), '{5}', IIF(ECR_CODEOPE In ({6}), '{7}', IIF(ECR_CODEOPE In ({8}), '{9}', IIF(ECR_CODEOPE In ({10}), '{11}', IIF(ECR_CODEOPE In ({12}), '{13}', '{14}'))))))), IIF(ECR_CODEOPE In ({15}), '{16}', IIF(ECR_CODEOPE In ({17}), '{18}', IIF(ECR_CODEOPE In ({19}), '{20}', IIF(ECR_CODEOPE In ({21}), '{22}', IIF(ECR_CODEOPE In ({23}), '{24}', '{25}')))))) AS CODE_GROUPE FROM ECRITURE WHERE DOS_CODE={52} AND ECR_05=False AND ECR_COMMENTAIRE<>-1 {53}GROUP BY ecriture.ECR_DATEVAL , IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({26}),'{27}', IIF(ECR_CODEOPE In ({28}), '{29}', IIF(ECR_CODEOPE In ({30}), '{31}', IIF(ECR_CODEOPE In ({32}), '{33}', IIF(ECR_CODEOPE In ({34}), '{35}', IIF(ECR_CODEOPE In ({36}), '{37}', IIF(ECR_CODEOPE In ({38}), '{39}', '{40}'))))))), IIF(ECR_CODEOPE In ({41}), '{42}', IIF(ECR_CODEOPE In ({43}), '{44}', IIF(ECR_CODEOPE In ({45}), '{46}', IIF(ECR_CODEOPE In ({47}), '{48}', IIF(ECR_CODEOPE In ({49}), '{50}', '{51}'))))));"

                            requete = String.Format(statementGenSold, GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), drReleve("DOS_CODE"), Releve.currentQuotaManager.ToConditionSurCodeOpe(CStr(drReleve("DOS_CODE"))))


                            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then

                                statementGenSold = "SELECT DOS_CODE AS ID_COMPTE, ECR_DATEVAL, Sum(IIF(ECR_PREV = 0, ECR_MONTANT_TRANSMIS, 0)) as MONTANT, Sum(IIF(ECR_PREV <> 0, ECR_MONTANT_TRANSMIS, 0)) AS MONTANTPREV, IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({0}),'{1}', IIF(ECR_CODEOPE In ({2}), '{3}', IIF(ECR_CODEOPE In ({4}), '{5}', IIF(ECR_CODEOPE In ({6}), '{7}', IIF(ECR_CODEOPE In ({8}), '{9}', IIF(ECR_CODEOPE In ({10}), '{11}', IIF(ECR_CODEOPE In ({12}), '{13}', '{14}'))))))), IIF(ECR_CODEOPE In ({15}), '{16}', IIF(ECR_CODEOPE In ({17}), '{18}', IIF(ECR_CODEOPE In ({19}), '{20}', IIF(ECR_CODEOPE In ({21}), '{22}', IIF(ECR_CODEOPE In ({23}), '{24}', '{25}')))))) AS CODE_GROUPE FROM ECRITURE WHERE DOS_CODE={52} AND ECR_05=0 AND ECR_COMMENTAIRE != 1 {53}GROUP BY ecriture.ECR_DATEVAL, ecriture.DOS_CODE , IIF(ECR_MONTANT_TRANSMIS<0, IIF(ECR_CODEOPE In ({26}),'{27}', IIF(ECR_CODEOPE In ({28}), '{29}', IIF(ECR_CODEOPE In ({30}), '{31}', IIF(ECR_CODEOPE In ({32}), '{33}', IIF(ECR_CODEOPE In ({34}), '{35}', IIF(ECR_CODEOPE In ({36}), '{37}', IIF(ECR_CODEOPE In ({38}), '{39}', '{40}'))))))), IIF(ECR_CODEOPE In ({41}), '{42}', IIF(ECR_CODEOPE In ({43}), '{44}', IIF(ECR_CODEOPE In ({45}), '{46}', IIF(ECR_CODEOPE In ({47}), '{48}', IIF(ECR_CODEOPE In ({49}), '{50}', '{51}'))))));"
                                requete = String.Format(statementGenSold, GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), GroupeOperations.Rows(0)("ECR_CODEOPE"), GroupeOperations.Rows(0)("CODE_GROUPE_OPE"), GroupeOperations.Rows(1)("ECR_CODEOPE"), GroupeOperations.Rows(1)("CODE_GROUPE_OPE"), GroupeOperations.Rows(2)("ECR_CODEOPE"), GroupeOperations.Rows(2)("CODE_GROUPE_OPE"), GroupeOperations.Rows(3)("ECR_CODEOPE"), GroupeOperations.Rows(3)("CODE_GROUPE_OPE"), GroupeOperations.Rows(4)("ECR_CODEOPE"), GroupeOperations.Rows(4)("CODE_GROUPE_OPE"), GroupeOperations.Rows(5)("ECR_CODEOPE"), GroupeOperations.Rows(5)("CODE_GROUPE_OPE"), GroupeOperations.Rows(6)("ECR_CODEOPE"), GroupeOperations.Rows(6)("CODE_GROUPE_OPE"), GroupeOperations.Rows(7)("CODE_GROUPE_OPE"), GroupeOperations.Rows(8)("ECR_CODEOPE"), GroupeOperations.Rows(8)("CODE_GROUPE_OPE"), GroupeOperations.Rows(9)("ECR_CODEOPE"), GroupeOperations.Rows(9)("CODE_GROUPE_OPE"), GroupeOperations.Rows(10)("ECR_CODEOPE"), GroupeOperations.Rows(10)("CODE_GROUPE_OPE"), GroupeOperations.Rows(11)("ECR_CODEOPE"), GroupeOperations.Rows(11)("CODE_GROUPE_OPE"), GroupeOperations.Rows(12)("ECR_CODEOPE"), GroupeOperations.Rows(12)("CODE_GROUPE_OPE"), GroupeOperations.Rows(13)("CODE_GROUPE_OPE"), drReleve("DOS_CODE"), Releve.currentQuotaManager.ToConditionSurCodeOpe(CStr(drReleve("DOS_CODE"))))
                            End If

                            dsOperationTresoriers = BaseDeDonnees.RecupererDonneesBase(requete, ModuleReleve.BDD(), True, Nothing, -1, Nothing, Nothing)

                            ' A fresh batch for the detail inserts, so that a failure here leaves
                            ' the day rows already committed above.
                            SqlCmdTab = New List(Of String)

                            For Each drOpeTreso As DataRow In dsDetailDateValeur.Rows
                                insertQuery = "INSERT INTO TRESO_DETAILLEE (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR, MONTANT_VALEUR_PREV) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}');"
                                ' Amounts are stored as absolute values, so the sign survives only
                                ' through the debit or credit group chosen in the query. The
                                ' DirectCast requires MONTANT and MONTANTPREV to come back as
                                ' Double.
                                requete = String.Format(insertQuery, drOpeTreso("ID_COMPTE"), drOpeTreso("CODE_GROUPE"), drOpeTreso("ECR_DATEVAL"), CStr(Math.Abs(DirectCast(drOpeTreso("MONTANT"), Double))), CStr(Math.Abs(DirectCast(drOpeTreso("MONTANTPREV"), Double))))
                                If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                                    insertQuery = "INSERT INTO TRESO_DETAILLEE (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR, MONTANT_VALEUR_PREV) VALUES ( {0}, '{1}', {2}, {3}, {4});"
                                    requete = String.Format(insertQuery, drOpeTreso("ID_COMPTE"), drOpeTreso("CODE_GROUPE"), "CONVERT(DATETIME," & SQLFormaterDateRaw(CDate(drOpeTreso("ECR_DATEVAL"))) & ",105)", TransformeCStr(Math.Abs(DirectCast(drOpeTreso("MONTANT"), Double)), False, True).Replace(",", "."), TransformeCStr(Math.Abs(DirectCast(drOpeTreso("MONTANTPREV"), Double)), False, True).Replace(",", "."))
                                End If
                                SqlCmdTab.Add(requete)
                            Next
                            ' The quota rows are built exactly like the detail rows, only into
                            ' TRESO_DETAILLEE_QUOTA.
                            For Each drOpeTreso As DataRow In dsOperationTresoriers.Rows
                                insertQuery = "INSERT INTO TRESO_DETAILLEE_QUOTA (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR, MONTANT_VALEUR_PREV) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}');"
                                requete = String.Format(insertQuery, drOpeTreso("ID_COMPTE"), drOpeTreso("CODE_GROUPE"), drOpeTreso("ECR_DATEVAL"), CStr(Math.Abs(DirectCast(drOpeTreso("MONTANT"), Double))), CStr(Math.Abs(DirectCast(drOpeTreso("MONTANTPREV"), Double))))
                                If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                                    insertQuery = "INSERT INTO TRESO_DETAILLEE_QUOTA (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR, MONTANT_VALEUR_PREV) VALUES ( {0}, '{1}', {2}, {3}, {4});"
                                    requete = String.Format(insertQuery, drOpeTreso("ID_COMPTE"), drOpeTreso("CODE_GROUPE"), "CONVERT(DATETIME," & SQLFormaterDateRaw(CDate(drOpeTreso("ECR_DATEVAL"))) & ",105)", TransformeCStr(Math.Abs(DirectCast(drOpeTreso("MONTANT"), Double)), False, True).Replace(",", "."), TransformeCStr(Math.Abs(DirectCast(drOpeTreso("MONTANTPREV"), Double)), False, True).Replace(",", "."))
                                End If
                                SqlCmdTab.Add(requete)
                            Next

                            If SQLHelper.IsBaseSQL(ModuleReleve.BDD()) Then
                                'Execution par bloc sinon bug de la limite de 20 requete par transaction
                                RowCount = BaseDeDonnees.ExecuterRequeteMultiple(SqlCmdTab, ModuleReleve.BDD())
                            Else
                                ' On the non-SQL base, both detail tables are written in one
                                ' transaction call.
                                RowCount = BaseDeDonnees.ExecuterTransaction(SqlCmdTab, ModuleReleve.BDD(), Nothing)
                            End If

                            ' A failed detail batch also skips the flag reset, leaving the account
                            ' flagged.
                            If RowCount = -1 Then
                                ErreurTranssaction = True
                                GoTo FinTraitementCompte
                            End If
                        End If
                    End If
                End If
            End If

SuiteTraitementCompte:
            ' Reached after success and after every early exit above, but not after a failed
            ' transaction. Clearing DOS_GEN_SOLDE removes the account from the next run's
            ' selection.
            requete = "UPDATE Domiciliation_Societe SET DOS_GEN_SOLDE = 0 WHERE DOS_CODE = " & drReleve("DOS_CODE").ToString & ";"
            BaseDeDonnees.ExecuterRequete(requete, ModuleSociete.BDD(), True, Nothing, True, -1, Nothing)

FinTraitementCompte:
            ' One progress step per account, whether or not it succeeded.
            FormAttenteGenSoldes.bgwAttenteUtilisateur.ReportProgress(1)


        Next


        ' The group section needs DateMaxRelev from the account loop, so it must run after it.
        If AccesModule.NumeroSerie.Placement_OPCVM Then

            Dim listeSqlCmd As New List(Of String)

            ' Reloads the placement history so the per-group filters below work on current data.
            Trésorerie.LoadHistoriquePlacementExcedent()

            ' Only groups marked CALCUL_SOLDE_NECESSAIRE are rebuilt; the flag is cleared in each
            ' group's own batch at the end of its loop.
            Trésorerie.DataViewNomGroupe.RowFilter = "CALCUL_SOLDE_NECESSAIRE = True"

            For Each drRowView As DataRowView In Trésorerie.DataViewNomGroupe

                'modification de l'info utilisateur
                General.clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Evaluation du compte de placement du groupe " & TransformeCStr(drRowView("GROUP_NAME"), False, True)
                General.clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = Nothing
                FormAttenteGenSoldes.bgwAttenteUtilisateur.ReportProgress(-1, General.clsDonneesUtilisateurAttenteUtilisateur)

                'Récupération de l'id des groupes pour la recherche de l'historique des placements excédent
                Trésorerie.DataViewHistoriquePlacementExcedent.RowFilter = "GROUPE_ID = " & TransformeCStr(drRowView("ID"), False, True)
                ' Sorted ascending because the walk below fills the gaps between consecutive
                ' placement dates.
                Trésorerie.DataViewHistoriquePlacementExcedent.Sort = "DATE_PLACEMENT ASC"

                'Suppression de tout le ligne de trésorerie pour ce groupe
                BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_GENERALE WHERE DOS_CODE = " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)), ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
                ' Together with the line above, this purges the group's rows, stored under the
                ' negated group ID as DOS_CODE; for example, group 7 is stored under -7.
                ' TRESO_DETAILLEE_QUOTA is not touched here.
                BaseDeDonnees.ExecuterRequete("DELETE FROM TRESO_DETAILLEE WHERE DOS_CODE = " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)), ModuleReleve.BDD(), True, Nothing, True, -1, Nothing)
                'Récupération des date min et date max de récuperation de l'historique des placements excédent(rr utilisé pour la date valeur car en date comptable la date max est le jour en cours)

                Dim dateMinEnregPrec As Date = DateMaxRelev
                ' soldeActuelGroupe counts only placements dated up to now, while solde counts all
                ' of them; dateMinEnregPrec, just above, holds the last day already written and
                ' starts at DateMaxRelev.
                Dim soldeActuelGroupe As Decimal = 0
                Dim solde As Decimal = 0
                Dim IsBlocJournee As Boolean = False

                ' Lowers DateMaxRelev to the group's first placement date when that is earlier,
                ' DateTime.MaxValue standing in when the group has no history. The lowered value
                ' carries into the next groups.
                DateMaxRelev = If(DateMaxRelev < (If(Trésorerie.DataViewHistoriquePlacementExcedent.Count > 0, TransformeCDateTime(Trésorerie.DataViewHistoriquePlacementExcedent(0)("DATE_PLACEMENT")), DateTime.MaxValue)), DateMaxRelev, If(Trésorerie.DataViewHistoriquePlacementExcedent.Count > 0, TransformeCDateTime(Trésorerie.DataViewHistoriquePlacementExcedent(0)("DATE_PLACEMENT")), DateTime.MaxValue))


                'Génération du groupe pour la période ou il y a eu des placements excédent
                For Each drRow As DataRowView In Trésorerie.DataViewHistoriquePlacementExcedent

                    ' Before the first placement, zero rows are written for each day from
                    ' DateMaxRelev up to the day before the placement. Example: DateMaxRelev D and
                    ' first placement D+3 give zero rows for D, D+1 and D+2.
                    If (TransformeCDateTime(drRow("DATE_PLACEMENT")) > DateMaxRelev) AndAlso (Not IsBlocJournee) Then

                        Dim TempDateMaxCpt As DateTime = DateMaxRelev
                        ' As a Do...Loop While, it writes at least one row before the condition is
                        ' tested.
                        Do
                            listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(TempDateMaxCpt, False) & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", 'EUR');")
                            TempDateMaxCpt = TempDateMaxCpt.AddDays(1)
                        Loop While (TransformeCDateTime(drRow("DATE_PLACEMENT")) > TempDateMaxCpt)
                        ' After the first placement is handled, only the ElseIf below can add gap
                        ' rows.
                        IsBlocJournee = True

                    ElseIf (DateDiff(DateInterval.Day, dateMinEnregPrec, CDate(drRow("DATE_PLACEMENT"))) > 1) Then

                        ' A gap of more than one day since the last written date is filled with
                        ' the balances as they were before the current placement.
                        IsBlocJournee = True
                        Dim TempDateMaxCpt As DateTime = dateMinEnregPrec
                        Do
                            listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(TempDateMaxCpt, False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(solde)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(solde)) & ", 'EUR');")
                            TempDateMaxCpt = TempDateMaxCpt.AddDays(1)
                        Loop While (TransformeCDateTime(drRow("DATE_PLACEMENT")) > TempDateMaxCpt)

                    End If

                    ' Set here too, so the leading zero block cannot run once any placement has
                    ' been handled.
                    IsBlocJournee = True
                    ' A placement dated after today leaves soldeActuelGroupe unchanged but still
                    ' counts in solde. Example: +500 today and +300 tomorrow give 500 and 800.
                    soldeActuelGroupe = soldeActuelGroupe + If(TransformeCDateTime(drRow("DATE_PLACEMENT")).Date > Now(), 0, TransformeCDec(drRow("MONTANT"), 0))
                    solde = solde + TransformeCDec(drRow("MONTANT"), 0)

                    ' The placement day's row stores soldeActuelGroupe in both current columns and
                    ' solde in both PREV columns.
                    listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(CDate(drRow("DATE_PLACEMENT")), False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(solde)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(solde)) & ", 'EUR');")
                    'Ajout de la ligne dans le détail
                    listeSqlCmd.Add("INSERT INTO TRESO_DETAILLEE (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR_PREV) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & CStr(If(TransformeCDec(drRow("MONTANT"), 0) > 0, 14, 8)) & ", " & FormaterDate(CDate(drRow("DATE_PLACEMENT")), False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(drRow("MONTANT"))) & ");")
                    ' Becomes the start of the next gap fill.
                    dateMinEnregPrec = CDate(drRow("DATE_PLACEMENT"))
                Next

                ' Only term deposits still open (DATE_CLOS null) are used, in closing-date order,
                ' so each closing reduces the balance in date sequence.
                Trésorerie.DataViewHistoriqueDAT.RowFilter = "ID_GROUPE = " & TransformeCStr(drRowView("ID"), False, True) & " AND DATE_CLOS IS NULL"
                Trésorerie.DataViewHistoriqueDAT.Sort = "DATE_CLOTURE ASC"

                ' soldeDiff freezes the balance reached after the placements; gap rows in the DAT
                ' loop and after it use it in the current columns and the decreasing
                ' soldeActuelGroupe in the PREV columns.
                Dim soldeDiff As Decimal = soldeActuelGroupe
                'Ajout des lignes de trésorerie suivant les Cloture DAT
                For Each drRow As DataRowView In Trésorerie.DataViewHistoriqueDAT
                    ' Gaps of more than one day before a closing date are filled with the frozen
                    ' and the current balance.
                    If DateDiff(DateInterval.Day, dateMinEnregPrec, CDate(drRow("DATE_CLOTURE"))) > 1 Then
                        Dim TempDateMaxCpt As DateTime = dateMinEnregPrec
                        Do
                            listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(TempDateMaxCpt, False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeDiff)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeDiff)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", 'EUR');")
                            TempDateMaxCpt = TempDateMaxCpt.AddDays(1)
                        Loop While (TransformeCDateTime(drRow("DATE_CLOTURE")) > TempDateMaxCpt)
                    End If
                    ' Each closing subtracts its CAPITAL. Example: balance 1000 and a closing with
                    ' capital 300 leave 700.
                    soldeActuelGroupe = soldeActuelGroupe + (TransformeCDec(drRow("CAPITAL"), 0) * -1)
                    ' On the closing day itself all four balance columns hold the reduced balance.
                    listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(TransformeCDateTime(drRow("DATE_CLOTURE")), False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", 'EUR');")
                    'Ajout de la ligne dans le détail
                    listeSqlCmd.Add("INSERT INTO TRESO_DETAILLEE (DOS_CODE, CODE_OPE_GROUPE, DATE_VALEUR, MONTANT_VALEUR_PREV) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & CStr(8) & ", " & FormaterDate(CDate(drRow("DATE_CLOTURE")), False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(TransformeCDec(drRow("CAPITAL"), 0) * -1)) & ");")
                    ' The next gap fill starts from this closing date.
                    dateMinEnregPrec = CDate(drRow("DATE_CLOTURE"))
                Next

                ' Extends the group's rows day by day up to the present; the Do...Loop writes at
                ' least one row before testing against Now().
                If dateMinEnregPrec < Now() Then

                    Dim TempDateMaxCpt As DateTime = dateMinEnregPrec
                    Do
                        listeSqlCmd.Add("INSERT INTO TRESO_GENERALE (DOS_CODE, DATE_COMPTABLE, SOLDE_COMPTABLE, SOLDE_COMPTABLE_PREV, SOLDE_VALEUR, SOLDE_VALEUR_PREV, DOS_DEVISE) VALUES ( " & CStr(-1 * TransformeCInt(drRowView("ID"), 0)) & ", " & FormaterDate(TempDateMaxCpt, False) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeDiff)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeDiff)) & ", " & BaseDeDonnees.FormaterMontantSQL(CStr(soldeActuelGroupe)) & ", 'EUR');")
                        TempDateMaxCpt = TempDateMaxCpt.AddDays(1)
                    Loop While (TempDateMaxCpt < Now())

                End If

                ' One progress step per group, matching the extra maximum added when the progress
                ' bar was set up.
                FormAttenteGenSoldes.bgwAttenteUtilisateur.ReportProgress(1)
                ' The flag reset travels in the same batch as the inserts, so it runs only as part
                ' of that transaction call.
                listeSqlCmd.Add("UPDATE GROUPE_EQUILIBRAGE SET CALCUL_SOLDE_NECESSAIRE = False WHERE ID = " & CStr(TransformeCInt(drRowView("ID"), 0)))
                ' The list is cleared after execution because it is declared outside the group
                ' loop and would otherwise be sent again with the next group.
                BaseDeDonnees.ExecuterTransaction(listeSqlCmd, ModuleReleve.BDD(), Nothing)
                listeSqlCmd.Clear()

            Next


        End If

        ' Alert 5563 is shown once, after all accounts and groups, if any account's insert batch
        ' failed.
        If ErreurTranssaction Then
            Alerte1.AlerteAfficherMessage(5563, "", "", "")
        End If

    End Sub
End Module
